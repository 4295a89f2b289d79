Imports System.IO 'File Operations
Imports System.Data.Common
Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports System.Timers


Partial Module Touch

    ''' <summary>
    ''' Each of these stays Nothing until Init_MixMatch_Commands has run. After that, only the
    ''' parameter values change between executions.
    ''' </summary>
    Private cmdMixMatchFind As OleDbCommand
    Private cmdMixMatchInsert As OleDbCommand
    Private cmdMixMatchUpdate As OleDbCommand
    Private cmdMixMatchDelete As OleDbCommand

    ' MIX AND MATCH OFFERS MANAGEMENT
    Private Sub Init_MixMatch_Commands()
        '' Init command objects for maintain the "mix and match" offers
        ' 2015/03/31
        cmdMixMatchDelete = New OleDbCommand("DELETE FROM `mixandmatchoffers` WHERE `cuniqueid`=?", m_conn)
        ' Size 0 leaves the length to be taken from the id assigned before each run. Deleting an
        ' id that isn't stored affects no rows and raises no error.
        cmdMixMatchDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        ' OLE DB binds "?" placeholders by position, not by name, so the Add calls below must
        ' follow the column list exactly: 36 columns, 36 placeholders, 36 parameters. Inserting,
        ' dropping or swapping one shifts every later value into the wrong column, often with no
        ' error when the types still convert.
        cmdMixMatchInsert = New OleDbCommand("INSERT INTO `mixandmatchoffers` (`cuniqueid`, `ntype`, `cdesc`, `nfixedam`, `namoff`, `namdisc`, `lfree`, `nunique`, `dstartdate`, `denddate`, `cstarttime`, `cendtime`, `lonstop`, `mgroup1`, `mgroup2`, `mgroup3`, `mgroup4`, `mgroup5`, `nqty1`, `nqty2`, `nqty3`, `nqty4`, `nqty5`, `lunique1`, `lunique2`, `lunique3`, `lunique4`, `lunique5`, `lmonday`, `ltuesday`, `lwednesday`, `lthursday`, `lfriday`, `lsaturday`, `lsunday`, `npriority`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' Precision 2 with scale 0 means a whole number of at most two digits.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("ntype", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ntype", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("cdesc", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cdesc", DataRowVersion.Current, False, Nothing))
        ' Precision 11 with scale 2 allows nine digits before the point and two after, so the
        ' largest amount is 999,999,999.99. Values with more than two decimals don't fit the
        ' declared scale.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nfixedam", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nfixedam", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("namoff", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "namoff", DataRowVersion.Current, False, Nothing))
        ' Precision 2 with scale 0 means whole numbers of at most two digits, up to 99. This
        ' differs from the two amounts above, which carry decimals.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("namdisc", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "namdisc", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lfree", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lfree", DataRowVersion.Current, False, Nothing))
        ' Precision 1 allows a single digit, 0 to 9.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nunique", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nunique", DataRowVersion.Current, False, Nothing))
        ' DBDate carries only the date of validity. The hours are passed separately as text in
        ' cstarttime and cendtime.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("dstartdate", OleDbType.[DBDate], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dstartdate", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("denddate", OleDbType.[DBDate], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "denddate", DataRowVersion.Current, False, Nothing))
        ' The times are bound as characters rather than a date type, so they reach the table in
        ' whatever text format they are given in.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("cstarttime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cstarttime", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("cendtime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cendtime", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lonstop", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lonstop", DataRowVersion.Current, False, Nothing))
        ' LongVarChar with size 0 sends the whole group text, with its length taken from the value
        ' each time.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup1", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup1", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup2", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup3", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup4", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup5", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup5", DataRowVersion.Current, False, Nothing))
        ' Each quantity is a whole number of up to three digits, up to 999. nqtyN, mgroupN and
        ' luniqueN belong together by their digit, so keep the three sets of five in matching
        ' order.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty1", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty1", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty2", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty3", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty4", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty5", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty5", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique1", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique1", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique2", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique3", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique4", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique5", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique5", DataRowVersion.Current, False, Nothing))
        ' There is one flag per weekday, Monday first, in the same order as the column list.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lmonday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lmonday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("ltuesday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltuesday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lwednesday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lwednesday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lthursday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lthursday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lfriday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lfriday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lsaturday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lsaturday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lsunday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lsunday", DataRowVersion.Current, False, Nothing))
        ' Precision 2 with scale 0 means a whole-number priority of at most two digits, up to 99.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("npriority", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "npriority", DataRowVersion.Current, False, Nothing))

        ' The same positional binding applies here. The key is absent from SET and its placeholder
        ' is the last one in the text, so this command can't change an offer's id, and the
        ' cuniqueid parameter must stay the last one added.
        cmdMixMatchUpdate = New OleDbCommand("UPDATE `mixandmatchoffers` SET `ntype`=?, `cdesc`=?, `nfixedam`=?, `namoff`=?, `namdisc`=?, `lfree`=?, `nunique`=?, `dstartdate`=?, `denddate`=?, `cstarttime`=?, `cendtime`=?, `lonstop`=?, `mgroup1`=?, `mgroup2`=?, `mgroup3`=?, `mgroup4`=?, `mgroup5`=?, `nqty1`=?, `nqty2`=?, `nqty3`=?, `nqty4`=?, `nqty5`=?, `lunique1`=?, `lunique2`=?, `lunique3`=?, `lunique4`=?, `lunique5`=?, `lmonday`=?, `ltuesday`=?, `lwednesday`=?, `lthursday`=?, `lfriday`=?,`lsaturday`=?, `lsunday`=?, `npriority`=? WHERE `cuniqueid`=?", m_conn)
        ' These 35 parameters repeat the insert list without its leading cuniqueid. Keep both
        ' lists in step whenever a column is added, moved or retyped.
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("ntype", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ntype", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("cdesc", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cdesc", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nfixedam", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nfixedam", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("namoff", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "namoff", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("namdisc", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "namdisc", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lfree", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lfree", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nunique", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nunique", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("dstartdate", OleDbType.[DBDate], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dstartdate", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("denddate", OleDbType.[DBDate], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "denddate", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("cstarttime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cstarttime", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("cendtime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cendtime", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lonstop", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lonstop", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup1", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup1", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup2", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup3", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup4", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup5", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup5", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nqty1", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty1", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nqty2", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nqty3", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nqty4", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nqty5", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty5", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lunique1", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique1", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lunique2", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lunique3", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lunique4", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lunique5", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique5", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lmonday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lmonday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("ltuesday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltuesday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lwednesday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lwednesday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lthursday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lthursday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lfriday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lfriday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lsaturday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lsaturday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lsunday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lsunday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("npriority", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "npriority", DataRowVersion.Current, False, Nothing))
        ' used for the where part
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' COUNT(*) always yields exactly one row, so reading its single value gives 0 for an
        ' unknown id rather than no result.
        cmdMixMatchFind = New OleDbCommand("SELECT COUNT(*) FROM `mixandmatchoffers` WHERE `cuniqueid`=?", m_conn)
        ' This is the same single Char parameter as the delete command. It must be given the id
        ' before every run.
        cmdMixMatchFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)
    End Sub

End Module

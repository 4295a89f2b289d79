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
    ''' <summary>
    ''' Used by Process_MixMatch_Record when the find count is zero. It holds 36 parameters that the
    ''' provider binds by position, with cuniqueid first.
    ''' </summary>
    Private cmdMixMatchInsert As OleDbCommand
    ''' <summary>
    ''' Used by Process_MixMatch_Record when the find count is above zero. Its 35 column parameters
    ''' come first and the cuniqueid parameter for the WHERE part comes last.
    ''' </summary>
    Private cmdMixMatchUpdate As OleDbCommand
    ''' <summary>
    ''' The delete compares the id exactly as it is given. Process_MixMatch_Record upper-cases ids
    ''' before storing them, so an id in another case may not match, depending on how the database
    ''' compares text.
    ''' </summary>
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
        ' Process_MixMatch_Record fills this with the upper-cased id, the same value it gives the
        ' find and update commands. A row inserted here is therefore found by the next find for
        ' the same id.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' Precision 2 with scale 0 means a whole number of at most two digits.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("ntype", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "ntype", DataRowVersion.Current, False, Nothing))
        ' Size 0 takes the length from each value. Process_MixMatch_Record prefixes the
        ' description with "" so a DBNull in the source row arrives as an empty string instead of
        ' a null.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("cdesc", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cdesc", DataRowVersion.Current, False, Nothing))
        ' Precision 11 with scale 2 allows nine digits before the point and two after, so the
        ' largest amount is 999,999,999.99. Values with more than two decimals don't fit the
        ' declared scale.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nfixedam", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nfixedam", DataRowVersion.Current, False, Nothing))
        ' It has the same precision and scale as nfixedam, so both amounts share the
        ' 999,999,999.99 ceiling and two decimal places.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("namoff", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "namoff", DataRowVersion.Current, False, Nothing))
        ' Precision 2 with scale 0 means whole numbers of at most two digits, up to 99. This
        ' differs from the two amounts above, which carry decimals.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("namdisc", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "namdisc", DataRowVersion.Current, False, Nothing))
        ' Boolean values are passed through from the DataRow unchanged, so a DBNull flag in the
        ' source row is stored as null rather than False.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lfree", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lfree", DataRowVersion.Current, False, Nothing))
        ' Precision 1 allows a single digit, 0 to 9.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nunique", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nunique", DataRowVersion.Current, False, Nothing))
        ' DBDate carries only the date of validity. The hours are passed separately as text in
        ' cstarttime and cendtime.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("dstartdate", OleDbType.[DBDate], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dstartdate", DataRowVersion.Current, False, Nothing))
        ' This has the same DBDate type as the start date. Nothing in this code checks that the
        ' end date falls on or after the start date.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("denddate", OleDbType.[DBDate], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "denddate", DataRowVersion.Current, False, Nothing))
        ' The times are bound as characters rather than a date type, so they reach the table in
        ' whatever text format they are given in.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("cstarttime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cstarttime", DataRowVersion.Current, False, Nothing))
        ' This is paired with cstarttime. Both are Char with size 0, so each time string is sent
        ' at its own length.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("cendtime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cendtime", DataRowVersion.Current, False, Nothing))
        ' This is another pass-through Boolean; a DBNull source value is stored as null.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lonstop", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lonstop", DataRowVersion.Current, False, Nothing))
        ' LongVarChar with size 0 sends the whole group text, with its length taken from the value
        ' each time.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup1", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup1", DataRowVersion.Current, False, Nothing))
        ' mgroup2 to mgroup5 repeat mgroup1's settings exactly. Only their position tells them
        ' apart.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup2", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup3", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup4", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("mgroup5", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup5", DataRowVersion.Current, False, Nothing))
        ' Each quantity is a whole number of up to three digits, up to 999. nqtyN, mgroupN and
        ' luniqueN belong together by their digit, so keep the three sets of five in matching
        ' order.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty1", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty1", DataRowVersion.Current, False, Nothing))
        ' nqty2 to nqty5 repeat nqty1's precision 3, scale 0, so each quantity stays within 0 to
        ' 999.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty2", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty3", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty4", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("nqty5", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nqty5", DataRowVersion.Current, False, Nothing))
        ' There is one Boolean per group, numbered to match mgroupN and nqtyN. Together the three
        ' sets of five describe up to five groups.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique1", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique1", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique2", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique3", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique4", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lunique5", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lunique5", DataRowVersion.Current, False, Nothing))
        ' There is one flag per weekday, Monday first, in the same order as the column list.
        cmdMixMatchInsert.Parameters.Add(New OleDbParameter("lmonday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lmonday", DataRowVersion.Current, False, Nothing))
        ' The remaining weekday flags follow in column order. Moving one here without moving its
        ' column would swap two days' values silently.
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
        ' From here on each Add must carry the same type, precision and scale as its insert
        ' counterpart, or the same offer would be stored differently depending on whether it was
        ' new.
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("cdesc", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cdesc", DataRowVersion.Current, False, Nothing))
        ' Precision 11 with scale 2 matches the insert's nfixedam. namoff below repeats it.
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nfixedam", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nfixedam", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("namoff", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "namoff", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("namdisc", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "namdisc", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lfree", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lfree", DataRowVersion.Current, False, Nothing))
        ' This is the one-digit field, precision 1, as in the insert list.
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("nunique", OleDbType.[Numeric], 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nunique", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("dstartdate", OleDbType.[DBDate], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dstartdate", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("denddate", OleDbType.[DBDate], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "denddate", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("cstarttime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cstarttime", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("cendtime", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cendtime", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lonstop", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lonstop", DataRowVersion.Current, False, Nothing))
        ' The five group texts are LongVarChar with size 0, as in the insert. The whole text is
        ' sent each time.
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup1", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup1", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup2", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup2", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup3", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup3", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup4", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup4", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("mgroup5", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mgroup5", DataRowVersion.Current, False, Nothing))
        ' These quantities are three-digit whole numbers. They keep the same digit order as the
        ' groups above.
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
        ' The weekday flags run Monday to Sunday, matching the SET clause order.
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lmonday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lmonday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("ltuesday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltuesday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lwednesday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lwednesday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lthursday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lthursday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lfriday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lfriday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lsaturday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lsaturday", DataRowVersion.Current, False, Nothing))
        cmdMixMatchUpdate.Parameters.Add(New OleDbParameter("lsunday", OleDbType.[Boolean], 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lsunday", DataRowVersion.Current, False, Nothing))
        ' npriority is the final placeholder of the SET list. The next Add binds to the WHERE
        ' placeholder, so nothing may be added between them.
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

    ''' <summary>
    ''' Writes one Touch_MixMatch offer, matched on its upper-cased unique id: update when found,
    ''' else insert. Each write is tried up to 20 times. Returns False after logging a failed find or
    ''' write.
    ''' </summary>
    Public Function Process_MixMatch_Record(ByVal dr As DataRow, ByVal rownum As Integer) As Boolean
        ' This is filled once by the find command. Every retry repeats the branch chosen from this
        ' value without running the find again.
        Dim cnt As Integer
        ' The counter is decremented after each failure and checked for being above zero. A first
        ' failure leaves 19 and a twentieth leaves 0, so a write is attempted at most 20 times
        ' before the function gives up.
        Dim retries As Integer = 20

        ' The id is upper-cased, so a row id "ab12" is looked up as "AB12". This assignment sits
        ' outside the Try, so an exception here, for example from a DBNull id that can't convert
        ' to String, reaches the caller without being logged.
        cmdMixMatchFind.Parameters("cuniqueid").Value = UCase(dr("cuniqueid"))
        Try
            ' ExecuteScalar returns the COUNT(*) value as an Object, and it is converted
            ' implicitly to Integer. Unlike the writes, a failed find is not retried.
            cnt = cmdMixMatchFind.ExecuteScalar()
        Catch ex As Exception
            ' The rownum given by the caller is used only to label log lines. It plays no part in
            ' the data written.
            Log.Write_Log("Failed to execute find command for row " & rownum.ToString & " error=" & ex.Message)
            Return False
        End Try

        ' On success the loop body runs once and leaves through Exit Do. After a caught failure,
        ' Continue Do starts the same branch again.
        Do
            ' Any count above zero takes the update path. With more than one stored row for the
            ' id, the update's WHERE changes all of them.
            If cnt > 0 Then
                Try
                    ' Values are assigned to parameters by name, so the order of these assignments
                    ' doesn't matter. Only the Add order in Init_MixMatch_Commands decides which
                    ' placeholder gets each value.
                    cmdMixMatchUpdate.Parameters("ntype").Value = dr("ntype")
                    ' Concatenating with "" turns a DBNull description into an empty string. A
                    ' non-null value passes through as text.
                    cmdMixMatchUpdate.Parameters("cdesc").Value = "" & dr("cdesc")
                    ' The numeric columns get the raw DataRow value. A DBNull here becomes a
                    ' database null, and a value wider than the declared precision can make the
                    ' command fail and be retried.
                    cmdMixMatchUpdate.Parameters("nfixedam").Value = dr("nfixedam")
                    cmdMixMatchUpdate.Parameters("namoff").Value = dr("namoff")
                    cmdMixMatchUpdate.Parameters("namdisc").Value = dr("namdisc")
                    cmdMixMatchUpdate.Parameters("lfree").Value = dr("lfree")
                    cmdMixMatchUpdate.Parameters("nunique").Value = dr("nunique")
                    ' The dates are passed as they come from the row. The DBDate parameter keeps
                    ' only the date part.
                    cmdMixMatchUpdate.Parameters("dstartdate").Value = dr("dstartdate")
                    cmdMixMatchUpdate.Parameters("denddate").Value = dr("denddate")
                    ' The time strings get the same "" prefix, so missing times are stored as
                    ' empty text, not null.
                    cmdMixMatchUpdate.Parameters("cstarttime").Value = "" & dr("cstarttime")
                    cmdMixMatchUpdate.Parameters("cendtime").Value = "" & dr("cendtime")
                    cmdMixMatchUpdate.Parameters("lonstop").Value = dr("lonstop")
                    ' Each group text is prefixed the same way, so an empty group is stored as an
                    ' empty string rather than null.
                    cmdMixMatchUpdate.Parameters("mgroup1").Value = "" & dr("mgroup1")
                    cmdMixMatchUpdate.Parameters("mgroup2").Value = "" & dr("mgroup2")
                    cmdMixMatchUpdate.Parameters("mgroup3").Value = "" & dr("mgroup3")
                    cmdMixMatchUpdate.Parameters("mgroup4").Value = "" & dr("mgroup4")
                    cmdMixMatchUpdate.Parameters("mgroup5").Value = "" & dr("mgroup5")
                    ' The quantities pass through unchanged, so their DBNull values stay null.
                    cmdMixMatchUpdate.Parameters("nqty1").Value = dr("nqty1")
                    cmdMixMatchUpdate.Parameters("nqty2").Value = dr("nqty2")
                    cmdMixMatchUpdate.Parameters("nqty3").Value = dr("nqty3")
                    cmdMixMatchUpdate.Parameters("nqty4").Value = dr("nqty4")
                    cmdMixMatchUpdate.Parameters("nqty5").Value = dr("nqty5")
                    ' The group flags pass through unchanged, like the other Boolean columns.
                    cmdMixMatchUpdate.Parameters("lunique1").Value = dr("lunique1")
                    cmdMixMatchUpdate.Parameters("lunique2").Value = dr("lunique2")
                    cmdMixMatchUpdate.Parameters("lunique3").Value = dr("lunique3")
                    cmdMixMatchUpdate.Parameters("lunique4").Value = dr("lunique4")
                    cmdMixMatchUpdate.Parameters("lunique5").Value = dr("lunique5")
                    ' The weekday flags are copied one for one from the matching row columns.
                    cmdMixMatchUpdate.Parameters("lmonday").Value = dr("lmonday")
                    cmdMixMatchUpdate.Parameters("ltuesday").Value = dr("ltuesday")
                    cmdMixMatchUpdate.Parameters("lwednesday").Value = dr("lwednesday")
                    cmdMixMatchUpdate.Parameters("lthursday").Value = dr("lthursday")
                    cmdMixMatchUpdate.Parameters("lfriday").Value = dr("lfriday")
                    cmdMixMatchUpdate.Parameters("lsaturday").Value = dr("lsaturday")
                    cmdMixMatchUpdate.Parameters("lsunday").Value = dr("lsunday")
                    cmdMixMatchUpdate.Parameters("npriority").Value = dr("npriority")
                    ' The key is upper-cased exactly as for the find, so the WHERE part matches
                    ' the row that the find counted.
                    cmdMixMatchUpdate.Parameters("cuniqueid").Value = UCase(dr("cuniqueid"))
                    ' ExecuteScalar runs the UPDATE, which returns no result set, so its return
                    ' value is discarded. The number of rows changed is not checked.
                    cmdMixMatchUpdate.ExecuteScalar()
                Catch ex As Exception
                    ' DoEvents lets the application handle pending window messages between
                    ' attempts. There is no other pause, so the next attempt follows at once.
                    Application.DoEvents()
                    retries -= 1
                    ' Continue Do goes back to the If with cnt unchanged and assigns every
                    ' parameter again before the next attempt.
                    If retries > 0 Then Continue Do
                    ' Only the exception from the final attempt is logged. Earlier failures are
                    ' discarded.
                    Log.Write_Log("Failed to update row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            Else
                ' This is reached when the find returned 0. Every retry stays on the insert path,
                ' even if another process stored the id in the meantime.
                Try
                    ' The key is assigned first here, but that is only a matter of reading order,
                    ' since binding follows the Add order.
                    cmdMixMatchInsert.Parameters("cuniqueid").Value = UCase(dr("cuniqueid"))
                    cmdMixMatchInsert.Parameters("ntype").Value = dr("ntype")
                    cmdMixMatchInsert.Parameters("cdesc").Value = "" & dr("cdesc")
                    cmdMixMatchInsert.Parameters("nfixedam").Value = dr("nfixedam")
                    cmdMixMatchInsert.Parameters("namoff").Value = dr("namoff")
                    cmdMixMatchInsert.Parameters("namdisc").Value = dr("namdisc")
                    cmdMixMatchInsert.Parameters("lfree").Value = dr("lfree")
                    cmdMixMatchInsert.Parameters("nunique").Value = dr("nunique")
                    cmdMixMatchInsert.Parameters("dstartdate").Value = dr("dstartdate")
                    cmdMixMatchInsert.Parameters("denddate").Value = dr("denddate")
                    cmdMixMatchInsert.Parameters("cstarttime").Value = "" & dr("cstarttime")
                    cmdMixMatchInsert.Parameters("cendtime").Value = "" & dr("cendtime")
                    cmdMixMatchInsert.Parameters("lonstop").Value = dr("lonstop")
                    cmdMixMatchInsert.Parameters("mgroup1").Value = "" & dr("mgroup1")
                    cmdMixMatchInsert.Parameters("mgroup2").Value = "" & dr("mgroup2")
                    cmdMixMatchInsert.Parameters("mgroup3").Value = "" & dr("mgroup3")
                    cmdMixMatchInsert.Parameters("mgroup4").Value = "" & dr("mgroup4")
                    cmdMixMatchInsert.Parameters("mgroup5").Value = "" & dr("mgroup5")
                    cmdMixMatchInsert.Parameters("nqty1").Value = dr("nqty1")
                    cmdMixMatchInsert.Parameters("nqty2").Value = dr("nqty2")
                    cmdMixMatchInsert.Parameters("nqty3").Value = dr("nqty3")
                    cmdMixMatchInsert.Parameters("nqty4").Value = dr("nqty4")
                    cmdMixMatchInsert.Parameters("nqty5").Value = dr("nqty5")
                    cmdMixMatchInsert.Parameters("lunique1").Value = dr("lunique1")
                    cmdMixMatchInsert.Parameters("lunique2").Value = dr("lunique2")
                    cmdMixMatchInsert.Parameters("lunique3").Value = dr("lunique3")
                    cmdMixMatchInsert.Parameters("lunique4").Value = dr("lunique4")
                    cmdMixMatchInsert.Parameters("lunique5").Value = dr("lunique5")
                    cmdMixMatchInsert.Parameters("lmonday").Value = dr("lmonday")
                    cmdMixMatchInsert.Parameters("ltuesday").Value = dr("ltuesday")
                    cmdMixMatchInsert.Parameters("lwednesday").Value = dr("lwednesday")
                    cmdMixMatchInsert.Parameters("lthursday").Value = dr("lthursday")
                    cmdMixMatchInsert.Parameters("lfriday").Value = dr("lfriday")
                    cmdMixMatchInsert.Parameters("lsaturday").Value = dr("lsaturday")
                    cmdMixMatchInsert.Parameters("lsunday").Value = dr("lsunday")
                    cmdMixMatchInsert.Parameters("npriority").Value = dr("npriority")
                    ' ExecuteScalar runs the INSERT, and its return value is discarded as with the
                    ' update.
                    cmdMixMatchInsert.ExecuteScalar()
                Catch ex As Exception
                    ' Insert failures follow the same pattern as update failures: message pump,
                    ' countdown, then retry or log and return.
                    Application.DoEvents()
                    retries -= 1
                    If retries > 0 Then Continue Do
                    ' The message names the insert, so the log shows which branch used up its
                    ' attempts.
                    Log.Write_Log("Failed to insert row " & rownum.ToString & " error=" & ex.Message)
                    Return False
                End Try
            End If
            ' This is reached only after one write statement has run without an exception. It ends
            ' the loop.
            Exit Do
        Loop
        ' True means the find and one write completed without error. It does not confirm how many
        ' rows changed.
        Return True
    End Function

End Module

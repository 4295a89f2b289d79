' Builds the parameterised OleDb commands that read and write the customergroups table over the
' shared connection m_conn, and keeps them in module-level fields so the rest of the Touch module
' can reuse them. Init_CustomerGroup_Commands must run after m_conn holds its connection object
' and before any of these fields is executed, because until then each field is Nothing. Delete,
' count lookup and update each come in two forms, one keyed on cuniqueid and one keyed on
' cgroupid, while a single insert writes every column. Values reach the database through each
' command's Parameters collection, matched to the placeholders in the order they were added.
Imports System
Imports System.Net.Mail
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Logging
Imports System.Drawing.Printing
Imports System.Management
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions.Regex
Imports MinoLin.Robotics.Mobile.Core.Bluetooth.LE
Imports Robotics.Mobile.Core.Bluetooth.LE
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Partial Module Touch


    ''' <summary>
    ''' Dim at module level makes these private to Touch but shared by all of its partial files.
    ''' Each field holds one command object that is reused on every call, so parameter values from a
    ''' previous call stay in place until they are overwritten.
    ''' </summary>
    Dim cmdCustomerGroupFind As OleDbCommand
    Dim cmdCustomerGroupInsert As OleDbCommand
    Dim cmdCustomerGroupUpdate As OleDbCommand
    Dim cmdCustomerGroupDelete As OleDbCommand
    Dim cmdCustomerGroupDeleteID As OleDbCommand
    ''' <summary>
    ''' FindID, UpdateID and DeleteID are the cgroupid-keyed counterparts of the cuniqueid-keyed
    ''' Find, Update and Delete.
    ''' </summary>
    Dim cmdCustomerGroupFindID As OleDbCommand
    Dim cmdCustomerGroupUpdateID As OleDbCommand


    ''' <summary>
    ''' Binds every customer-group command to the connection object m_conn refers to at the moment
    ''' of the call. If m_conn is later pointed at a different connection, these commands keep the
    ''' old one until this method runs again. Running it again replaces all seven fields with fresh
    ''' commands.
    ''' </summary>
    Private Sub Init_CustomerGroup_Commands()

        '' 
        '' Customer groups
        '' 
        cmdCustomerGroupDelete = New OleDbCommand("DELETE FROM `customergroups` WHERE `cuniqueid`=?", m_conn)
        ' OleDb binds ? placeholders by position, not by name, so this single parameter supplies
        ' the WHERE key. A size of 0 lets the length follow the assigned value. Deleting a key
        ' that is not present affects zero rows and raises no error.
        cmdCustomerGroupDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        ' Matches on cgroupid instead, so every row carrying that cgroupid is removed.
        cmdCustomerGroupDeleteID = New OleDbCommand("DELETE FROM `customergroups` WHERE `cgroupid`=?", m_conn)
        cmdCustomerGroupDeleteID.Parameters.Add("cgroupid", OleDbType.Char, 0)

        ' Fifteen columns and fifteen placeholders. The parameters below must be added in exactly
        ' this column order, because a parameter's name has no effect on which placeholder it
        ' fills. Adding, removing or reordering a column here needs the same change in the
        ' Parameters list.
        cmdCustomerGroupInsert = New OleDbCommand("INSERT INTO `customergroups` (`CUNIQUEID`, `CGROUPID`, `CDESC`, `LACCOUNT`, `NCREDITLMT`, `NDISCOUNT`, `NPAYCRED`, `NMINPAY`, `NOFFSET`, `NOVERRIDE`, `MPLLIST`, `MCPLLIST`, `DTLASTEDIT`, `LCLUB`, `LAUTODISC`)  VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", m_conn)
        ' The arguments are name, type, size, direction, precision, scale, source column, row
        ' version, source-column null mapping and initial value. Precision and scale only matter
        ' for the Numeric parameters. Source column and row version are consulted only when a data
        ' adapter takes values from a DataRow, and assigning Value directly bypasses them.
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("cgroupid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cgroupid", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("cdesc", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cdesc", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("laccount", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "laccount", DataRowVersion.Current, False, Nothing))
        ' Numeric with precision 12 and scale 2 holds up to 12 digits, 2 of them after the decimal
        ' point, so the largest magnitude is 9999999999.99.
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("ncreditlmt", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(12), CByte(2), "ncredlmt", DataRowVersion.Current, False, Nothing))
        ' Precision 5 and scale 2 cap this value at 999.99 in magnitude.
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("ndiscount", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(5), CByte(2), "ndiscount", DataRowVersion.Current, False, Nothing))
        ' Precision 2 and scale 0 hold whole numbers up to 99 in magnitude.
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("npatcred", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), CByte(0), "npaycred", DataRowVersion.Current, False, Nothing))
        ' Precision 10 and scale 2 allow up to 99999999.99.
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("nminpay", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(10), CByte(2), "nminpay", DataRowVersion.Current, False, Nothing))
        ' Precision 3 and scale 0 allow whole numbers up to 999; the next parameter uses the same
        ' limits.
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("noffset", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(3), CByte(0), "noffset", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("nnoverride", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(3), CByte(0), "noverride", DataRowVersion.Current, False, Nothing))
        ' LongVarChar carries long text with no fixed length, so a size of 0 is kept here and on
        ' the next parameter.
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("mpllist", OleDbType.LongVarChar, 0, ParameterDirection.Input, CByte(0), CByte(0), "mpllist", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("mcpllist", OleDbType.LongVarChar, 0, ParameterDirection.Input, CByte(0), CByte(0), "mcpllist", DataRowVersion.Current, False, Nothing))
        ' DBTimeStamp passes a date together with its time of day.
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CByte(0), CByte(0), "dtlastedit", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("lclub", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lclub", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupInsert.Parameters.Add(New OleDbParameter("lautodisc", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lautodisc", DataRowVersion.Current, False, Nothing))

        ' Rewrites every column except cuniqueid, which appears only in the WHERE clause. Its
        ' parameter therefore goes last, after the fourteen SET values. If no row matches, nothing
        ' is updated and no error is raised.
        cmdCustomerGroupUpdate = New OleDbCommand("UPDATE `customergroups` SET `CGROUPID`=?, `CDESC`=?, `LACCOUNT`=?, `NCREDITLMT`=?, `NDISCOUNT`=?, `NPAYCRED`=?, `NMINPAY`=?, `NOFFSET`=?, `NOVERRIDE`=?, `MPLLIST`=?, `MCPLLIST`=?, `DTLASTEDIT`=?, `LCLUB`=?, `LAUTODISC`=? WHERE `cuniqueid`=?", m_conn)
        ' Uses the same types, precisions and source columns as the insert, without the leading
        ' cuniqueid.
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("cgroupid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cgroupid", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("cdesc", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cdesc", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("laccount", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "laccount", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("ncreditlmt", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(12), CByte(2), "ncredlmt", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("ndiscount", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(5), CByte(2), "ndiscount", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("npatcred", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), CByte(0), "npaycred", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("nminpay", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(10), CByte(2), "nminpay", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("noffset", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(3), CByte(0), "noffset", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("nnoverride", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(3), CByte(0), "noverride", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("mpllist", OleDbType.LongVarChar, 0, ParameterDirection.Input, CByte(0), CByte(0), "mpllist", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("mcpllist", OleDbType.LongVarChar, 0, ParameterDirection.Input, CByte(0), CByte(0), "mcpllist", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CByte(0), CByte(0), "dtlastedit", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("lclub", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lclub", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("lautodisc", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lautodisc", DataRowVersion.Current, False, Nothing))
        ' Added last so that it fills the final placeholder, the WHERE key.
        cmdCustomerGroupUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' Mirrors the update above but is keyed on cgroupid. It can change a row's cuniqueid but
        ' never its cgroupid, and it rewrites every row that shares the given cgroupid.
        cmdCustomerGroupUpdateID = New OleDbCommand("UPDATE `customergroups` SET `cuniqueid`=?, `CDESC`=?, `LACCOUNT`=?, `NCREDITLMT`=?, `NDISCOUNT`=?, `NPAYCRED`=?, `NMINPAY`=?, `NOFFSET`=?, `NOVERRIDE`=?, `MPLLIST`=?, `MCPLLIST`=?, `DTLASTEDIT`=?, `LCLUB`=?, `LAUTODISC`=? WHERE `CGROUPID`=?", m_conn)
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cuniqueid", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("cdesc", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cdesc", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("laccount", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "laccount", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("ncreditlmt", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(12), CByte(2), "ncredlmt", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("ndiscount", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(5), CByte(2), "ndiscount", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("npatcred", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(2), CByte(0), "npaycred", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("nminpay", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(10), CByte(2), "nminpay", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("noffset", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(3), CByte(0), "noffset", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("nnoverride", OleDbType.Numeric, 0, ParameterDirection.Input, CByte(3), CByte(0), "noverride", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("mpllist", OleDbType.LongVarChar, 0, ParameterDirection.Input, CByte(0), CByte(0), "mpllist", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("mcpllist", OleDbType.LongVarChar, 0, ParameterDirection.Input, CByte(0), CByte(0), "mcpllist", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CByte(0), CByte(0), "dtlastedit", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("lclub", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lclub", DataRowVersion.Current, False, Nothing))
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("lautodisc", OleDbType.Boolean, 0, ParameterDirection.Input, CByte(0), CByte(0), "lautodisc", DataRowVersion.Current, False, Nothing))
        ' This last parameter feeds the WHERE cgroupid placeholder. Swapping it with the cuniqueid
        ' parameter at the top would write each key value into the other's place.
        cmdCustomerGroupUpdateID.Parameters.Add(New OleDbParameter("cgroupid", OleDbType.Char, 0, ParameterDirection.Input, CByte(0), CByte(0), "cgroupid", DataRowVersion.Current, False, Nothing))

        ' COUNT(*) always yields a single row with a single number. The count is 0 when the key is
        ' absent and greater than 1 if the key is stored more than once.
        cmdCustomerGroupFind = New OleDbCommand("SELECT COUNT(*) FROM `customergroups` WHERE `cuniqueid`=?", m_conn)
        cmdCustomerGroupFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        ' The same count keyed on cgroupid, which shows whether a group id is already present.
        cmdCustomerGroupFindID = New OleDbCommand("SELECT COUNT(*) FROM `customergroups` WHERE `cgroupid`=?", m_conn)
        cmdCustomerGroupFindID.Parameters.Add("cgroupid", OleDbType.Char, 0)

    End Sub

End Module

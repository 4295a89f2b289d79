Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports System.Net.WebRequestMethods
Imports System.Security.Cryptography
Imports System.Web

Partial Module Touch

    ''' <summary>
    ''' Builds every OleDb command for the customer table and its two search tables, customersearch
    ''' and customersearchfullname. Nothing is executed here. Each command gets its SQL and a
    ''' parameter list whose values are set before each run. All commands are bound to m_conn as it
    ''' stands when this runs, so m_conn must be assigned first. A later replacement of m_conn is
    ''' not seen by these commands. Table and column names are quoted in backticks so words such as
    ''' `name` and `stop` are read as identifiers.
    ''' </summary>
    Private Sub Init_Customer_Commands()

        'Insert
        cmdCustomerInsert = New OleDbCommand("INSERT INTO `customer` (`id`, `name`, `addr1`, `addr2`, `town`, `county`, `postcode`, `tel`, `firstdate`, `expirydate`, `lastsale`, `salesvalue`, `salescount`, `stop`, `followon`, `comments`, `loypoints`, `pointstod`, `redeemtod`, `redeemval`, `fax`, `email`, `sunpts`, `suntod`, `monpts`, `montod`, `tuepts`, `tuetod`, `wedpts`, `wedtod`, `thrpts`, `thrtod`, `fripts`, `fritod`, `satpts`, `sattod`, `photo`, `weekmax`, `poffset`, `card_info`, `ndiscount`, `tel2`, `lmailflag`, `dhisbday`, `dherbday`, `dwedding`, `ccustgrp`, `lexported`, `lnewcust`, `laccount`, `dsignedin`, `luncexport`, `cmobile`, `ccensus`, `caddr3`, `ccountry`, `cstatepc`, `ctitle`, `cfname`, `cmname`, `clname`, `cknownas`, `csalutatio`, `nhisage`, `nherage`, `cpartner`, `cpnumber`, `cinterests`, `ccontactby`, `cudf1`, `cudf2`, `cudf3`, `cudfms1`, `cphonecty`, `cphonearea`, `cphonecty2`, `cphoneare2`, `cfaxcty`, `cfaxarea`, `cmobcty`, `cmobarea`, `cgender`, `cfinger`, `dhisref`, `dherref`, `dlastedit`, `lexempt`, `cudf4`, `cudfms2`, `nmoneyheld`, `chisbdayd`, `chisbdaym`, `chisbdayy`, `cherbdayd`, `cherbdaym`, `cherbdayy`, `cweddayd`, `cweddaym`, `cweddayy`, `ltextmsg`, `nagerange`, `ngender`, `lemailmsg`, `caddressid`, `ncreditlmt`, `ccompany`, `cuniqueid`, `linscomp`, `lnodelnote`, `npaycount`, `npayvalue`, `dlastpay`, `noverride`, `npaycred`, `nminpay`, `lvoucher`, `lemailstmt`, `cdelpluid`, `nstatus`, `ndailychge`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' OLE DB ignores parameter names when the SQL uses ? placeholders and binds strictly by
        ' position. This list must follow the INSERT column list one for one. Adding, removing or
        ' swapping a column means doing the same here at the same position, or values land in
        ' neighbouring columns.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", DataRowVersion.Current, False, Nothing))
        ' A size of 0 leaves the length to be taken from the value assigned at run time, so text
        ' is not cut to a declared width here.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("name", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        ' Each text column here uses OleDbType.Char, which hands the provider a non-Unicode
        ' string, so a character outside the provider's code page can be altered on the way in.
        ' The trailing arguments give a source column and DataRowVersion.Current. Those are read
        ' only when a data adapter fills the parameter from a DataRow. They play no part when the
        ' caller assigns Value directly before executing.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("addr1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addr1", DataRowVersion.Current, False, Nothing))
        ' Counting from zero, addr1 is Parameters(2) and addr2 is Parameters(3). A caller that
        ' sets values by index must use these positions. A caller that sets them by name relies on
        ' each name appearing once in the list, which holds for every entry in this insert.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("addr2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addr2", DataRowVersion.Current, False, Nothing))
        ' town and county are passed through as the caller gives them. Nothing in these commands
        ' checks the text against a list or a length, so what is assigned here is what the insert
        ' stores, subject only to what the column itself accepts.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("town", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "town", DataRowVersion.Current, False, Nothing))
        ' A parameter whose Value is left as Nothing is sent with no value at all, and the
        ' provider can reject the statement when it runs. To store a database null, the caller
        ' assigns DBNull.Value instead. This applies to every parameter built in this routine, not
        ' only to this one.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("county", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "county", DataRowVersion.Current, False, Nothing))
        ' postcode is stored here and, through separate parameters, in customersearch and
        ' customersearchfullname. Writing it through this insert does not touch either search
        ' table. The search rows carry the postcode only after their own insert or update runs
        ' with the same value.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("postcode", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "postcode", DataRowVersion.Current, False, Nothing))
        ' tel is one of four numbers that the search tables also hold, together with fax, tel2 and
        ' cmobile. In this list they are spread apart: fax follows redeemval, tel2 follows
        ' ndiscount and cmobile follows luncexport. In the search commands the four sit next to
        ' each other, so their positions there differ from the positions here.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("tel", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        ' DBDate carries a date with no time of day, so any time part of the assigned value is not
        ' kept.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("firstdate", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "firstdate", DataRowVersion.Current, False, Nothing))
        ' expirydate appears in neither customer update's SET list. Once a row exists, none of the
        ' commands built here can change its expiry date. A new value would need a statement of
        ' its own.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("expirydate", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "expirydate", DataRowVersion.Current, False, Nothing))
        ' lastsale, like firstdate, is written at insert and is outside both updates. The value
        ' passed here stays in the row for as long as only these commands write to it.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lastsale", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lastsale", DataRowVersion.Current, False, Nothing))
        ' Precision 11, scale 2 allows nine digits before the point and two after, up to
        ' 999999999.99. redeemval, nmoneyheld, ncreditlmt, npayvalue and ndailychge use the same
        ' size.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("salesvalue", OleDbType.Numeric, 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "salesvalue", DataRowVersion.Current, False, Nothing))
        ' Precision 8 with no decimals allows whole numbers up to 99999999. npaycount uses the
        ' same size.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("salescount", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "salescount", DataRowVersion.Current, False, Nothing))
        ' stop is the first Boolean in the list. Parameter Value is typed Object, and with Option
        ' Strict Off the compiler accepts any assignment to it. A value the provider cannot turn
        ' into a boolean fails only when the command executes, not when it is assigned. stop is
        ' also in both updates.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("stop", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "stop", DataRowVersion.Current, False, Nothing))
        ' followon is sent as text, not as a number or a flag. Every parameter object keeps its
        ' Value between runs, because these commands live in shared fields and are reused after
        ' this routine builds them. A caller that sets only some values before a second insert
        ' sends the previous run's values for the rest.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("followon", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "followon", DataRowVersion.Current, False, Nothing))
        ' LongVarChar is used for the comments column so its text is not held to the fixed Char
        ' handling of the other text fields.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("comments", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "comments", DataRowVersion.Current, False, Nothing))
        ' Precision 10 with no decimals allows whole values up to 9999999999. pointstod and
        ' redeemtod use the same size.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("loypoints", OleDbType.Numeric, 0, ParameterDirection.Input, CType(10, Byte), CType(0, Byte), "loypoints", DataRowVersion.Current, False, Nothing))
        ' pointstod shares the precision of 10 with loypoints. A value of 9999999999 fits.
        ' 10000000000 needs eleven digits and does not fit.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("pointstod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(10, Byte), CType(0, Byte), "pointstod", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("redeemtod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(10, Byte), CType(0, Byte), "redeemtod", DataRowVersion.Current, False, Nothing))
        ' redeemval is the first money-sized value in the list. With scale 2, a value of 12.5 is
        ' held as 12.50 and there is no room for a third decimal place. A value of 1000000000
        ' needs ten digits before the point where only nine are allowed, so it does not fit.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("redeemval", OleDbType.Numeric, 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "redeemval", DataRowVersion.Current, False, Nothing))
        ' fax and email sit here, between the points columns and the per-day columns, rather than
        ' beside the other contact numbers. fax is stored again in both search tables. email has
        ' no column in either search table, so no search command carries it.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("fax", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("email", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", DataRowVersion.Current, False, Nothing))
        ' Each day from sun to sat has a pts and a tod column, all at precision 6 with no
        ' decimals, so up to 999999. weekmax uses the same size.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("sunpts", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "sunpts", DataRowVersion.Current, False, Nothing))
        ' Position check for the per-day block: sunpts is the 23rd value and sattod the 36th. The
        ' fourteen per-day values therefore fill positions 23 to 36 with no other column between
        ' them. Swapping one pair by mistake sends each value into the other column of the same
        ' day.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("suntod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "suntod", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("monpts", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "monpts", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("montod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "montod", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("tuepts", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "tuepts", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("tuetod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "tuetod", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("wedpts", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "wedpts", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("wedtod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "wedtod", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("thrpts", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "thrpts", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("thrtod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "thrtod", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("fripts", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "fripts", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("fritod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "fritod", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("satpts", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "satpts", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("sattod", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "sattod", DataRowVersion.Current, False, Nothing))
        ' photo is sent as a Char string, not as binary data. Whatever the caller puts here must
        ' already be text.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("photo", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "photo", DataRowVersion.Current, False, Nothing))
        ' weekmax is the 38th value and has the same six-digit size as the per-day columns. 999999
        ' fits and 1000000 does not. It is absent from both updates.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("weekmax", OleDbType.Numeric, 0, ParameterDirection.Input, CType(6, Byte), CType(0, Byte), "weekmax", DataRowVersion.Current, False, Nothing))
        ' A single digit with no decimals, so the magnitude is at most 9. nagerange, ngender and
        ' nstatus use the same size.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("poffset", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "poffset", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("card_info", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "card_info", DataRowVersion.Current, False, Nothing))
        ' Precision 5, scale 2 allows values up to 999.99.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ndiscount", OleDbType.Numeric, 0, ParameterDirection.Input, CType(5, Byte), CType(2, Byte), "ndiscount", DataRowVersion.Current, False, Nothing))
        ' tel2 is a separate parameter in the insert, in both updates and in both search commands.
        ' A new value has to be assigned in each command that should carry it, because no command
        ' reads another command's parameters.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("tel2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        ' lmailflag is one of five Booleans that both updates also set, together with stop,
        ' laccount, ltextmsg and lemailmsg. The other Boolean columns in this insert, such as
        ' lnewcust, lexempt, linscomp, lnodelnote, lvoucher and lemailstmt, are set only here.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lmailflag", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lmailflag", DataRowVersion.Current, False, Nothing))
        ' dhisbday, dherbday and dwedding are DBDate values and are also in both updates. The Char
        ' columns chisbdayd through cweddayy further down are written as given. No command here
        ' derives one set from the other, so the two agree only if the caller assigns matching
        ' values.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("dhisbday", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dhisbday", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("dherbday", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dherbday", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("dwedding", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dwedding", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ccustgrp", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccustgrp", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lexported", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lexported", DataRowVersion.Current, False, Nothing))
        ' lnewcust is set only by this insert. No update touches it, so the value given here stays
        ' in the row for as long as only these commands write to it.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lnewcust", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lnewcust", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("laccount", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "laccount", DataRowVersion.Current, False, Nothing))
        ' DBTimeStamp keeps the time of day as well, unlike the DBDate columns. dlastedit and the
        ' search tables' dtlastedit use the same type.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("dsignedin", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dsignedin", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("luncexport", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "luncexport", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cmobile", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ccensus", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccensus", DataRowVersion.Current, False, Nothing))
        ' caddr3 is the 55th value, while addr1 and addr2 are the 3rd and 4th. Because of this gap
        ' the three address lines cannot be filled as one run of consecutive parameters.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("caddr3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddr3", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ccountry", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccountry", DataRowVersion.Current, False, Nothing))
        ' cstatepc is written by this insert but appears in neither update's SET list, unlike
        ' ccountry beside it. A later change to it cannot go through the commands built here.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cstatepc", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cstatepc", DataRowVersion.Current, False, Nothing))
        ' ctitle, cfname, cmname and clname hold name parts beside the single `name` column. The
        ' insert takes all of them as given and does not build one from the others, so `name` and
        ' the parts agree only if the caller makes them agree.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ctitle", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctitle", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cfname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfname", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cmname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmname", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("clname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "clname", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cknownas", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cknownas", DataRowVersion.Current, False, Nothing))
        ' csalutatio and cknownas are copied into neither search table. Lookups that go through
        ' those tables cannot match on them.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("csalutatio", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "csalutatio", DataRowVersion.Current, False, Nothing))
        ' Precision 3 with no decimals allows values up to 999. nherage and noverride use the same
        ' size.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("nhisage", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nhisage", DataRowVersion.Current, False, Nothing))
        ' nherage matches nhisage at precision 3. A value of 100 fits and 1000 does not. Both
        ' columns are in the updates as well, in the same order.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("nherage", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nherage", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cpartner", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpartner", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cpnumber", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpnumber", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cinterests", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cinterests", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ccontactby", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccontactby", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cudf1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf1", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cudf2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf2", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cudf3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf3", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cudfms1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudfms1", DataRowVersion.Current, False, Nothing))
        ' cphonecty through cmobarea are eight Char values at positions 74 to 81. They are taken
        ' as four pairs: cphonecty with cphonearea, cphonecty2 with cphoneare2, cfaxcty with
        ' cfaxarea, and cmobcty with cmobarea. All eight are also in both updates in the same
        ' order.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cphonecty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cphonearea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonearea", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cphonecty2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty2", DataRowVersion.Current, False, Nothing))
        ' The name is cphoneare2 as written, both in the SQL and here. Binding is by position, but
        ' a caller looking the parameter up by a differently spelled name would not find it in the
        ' collection.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cphoneare2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoneare2", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cfaxcty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxcty", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cfaxarea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cmobcty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobcty", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cmobarea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cgender", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cgender", DataRowVersion.Current, False, Nothing))
        ' cfinger is written only by this insert. It sits between cgender, which the updates set,
        ' and dhisref, which they do not.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cfinger", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfinger", DataRowVersion.Current, False, Nothing))
        ' dhisref and dherref are DBDate values set only at insert. The earlier dhisbday and
        ' dherbday columns are in both updates.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("dhisref", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dhisref", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("dherref", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dherref", DataRowVersion.Current, False, Nothing))
        ' The insert, both customer updates and both search commands each take a last-edit
        ' timestamp as a parameter of their own. Nothing links them, so they hold the same moment
        ' only if the caller assigns the same value to each.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("dlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dlastedit", DataRowVersion.Current, False, Nothing))
        ' lexempt is a Boolean set only at insert. Neither update has it.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lexempt", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lexempt", DataRowVersion.Current, False, Nothing))
        ' cudf4 is missing from both updates. cudf1 to cudf3, cudfms1 and cudfms2 are all in them.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cudf4", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf4", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cudfms2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudfms2", DataRowVersion.Current, False, Nothing))
        ' nmoneyheld uses the 11,2 money size, so 999999999.99 is the largest value that fits. The
        ' insert is the only command here that writes it.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("nmoneyheld", OleDbType.Numeric, 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "nmoneyheld", DataRowVersion.Current, False, Nothing))
        ' chisbdayd through cweddayy are nine Char columns in three groups of three, at positions
        ' 91 to 99. All nine are in both updates in the same order.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("chisbdayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("chisbdaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("chisbdayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cherbdayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cherbdaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cherbdayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cweddayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cweddaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cweddayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ltextmsg", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltextmsg", DataRowVersion.Current, False, Nothing))
        ' nagerange and ngender take one digit each and are insert-only. The text column cgender
        ' is in both updates. An update therefore leaves ngender as it was inserted, even when
        ' cgender changes.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("nagerange", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nagerange", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ngender", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "ngender", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lemailmsg", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lemailmsg", DataRowVersion.Current, False, Nothing))
        ' caddressid is the customer table's column. The search tables hold a column called
        ' addressid. No command here copies one into the other, so each search command's addressid
        ' must be assigned separately.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("caddressid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddressid", DataRowVersion.Current, False, Nothing))
        ' ncreditlmt uses the money size and is one of the few numeric columns in the updates. It
        ' sits between caddressid and ccompany in all three customer lists.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ncreditlmt", OleDbType.Numeric, 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "ncreditlmt", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ccompany", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccompany", DataRowVersion.Current, False, Nothing))
        ' cuniqueid is the 107th value. The update, the count and the delete keyed on cuniqueid
        ' all find the row through it, while cmdCustomerUpdateID can rewrite it. An insert that
        ' repeats an existing cuniqueid makes later lookups by it match more than one row, unless
        ' the table itself refuses the duplicate.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' linscomp and lnodelnote are Booleans written only at insert.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("linscomp", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "linscomp", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lnodelnote", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lnodelnote", DataRowVersion.Current, False, Nothing))
        ' npaycount has eight digits and no decimals. 99999999 fits, and 100000000, with nine
        ' digits, does not.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("npaycount", OleDbType.Numeric, 0, ParameterDirection.Input, CType(8, Byte), CType(0, Byte), "npaycount", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("npayvalue", OleDbType.Numeric, 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "npayvalue", DataRowVersion.Current, False, Nothing))
        ' dlastpay is a DBDate value set only at insert. No update here changes it.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("dlastpay", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dlastpay", DataRowVersion.Current, False, Nothing))
        ' noverride has precision 3, so values up to 999 fit. It is one of the numeric columns
        ' that both updates also set.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("noverride", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "noverride", DataRowVersion.Current, False, Nothing))
        ' Precision 2 with no decimals allows whole numbers up to 99.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("npaycred", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "npaycred", DataRowVersion.Current, False, Nothing))
        ' Precision 9, scale 2 allows values up to 9999999.99, two digits fewer before the point
        ' than the 11,2 columns.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("nminpay", OleDbType.Numeric, 0, ParameterDirection.Input, CType(9, Byte), CType(2, Byte), "nminpay", DataRowVersion.Current, False, Nothing))
        ' lvoucher and lemailstmt are insert-only flags, like linscomp and lnodelnote above.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lvoucher", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lvoucher", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("lemailstmt", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lemailstmt", DataRowVersion.Current, False, Nothing))
        ' cdelpluid is text written only at insert.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("cdelpluid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cdelpluid", DataRowVersion.Current, False, Nothing))
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("nstatus", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "nstatus", DataRowVersion.Current, False, Nothing))
        ' ndailychge is the 120th and last value, matching the 120 columns named in the INSERT. A
        ' column added at the end of that list needs its parameter added after this line.
        cmdCustomerInsert.Parameters.Add(New OleDbParameter("ndailychge", OleDbType.Numeric, 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "ndailychge", DataRowVersion.Current, False, Nothing))

        'Update
        cmdCustomerUpdate = New OleDbCommand("UPDATE `customer` SET `id`=?, `name`=?, `addr1`=?, `addr2`=?, `town`=?, `county`=?, `postcode`=?, `tel`=?, `stop`=?, `followon`=?, `comments`=?, `fax`=?, `email`=?, `poffset`=?, `ndiscount`=?, `tel2`=?, `lmailflag`=?, `dhisbday`=?, `dherbday`=?, `dwedding`=?, `ccustgrp`=?, `laccount`=?, `cmobile`=?, `ccensus`=?, `caddr3`=?, `ccountry`=?, `ctitle`=?, `cfname`=?, `cmname`=?, `clname`=?, `cknownas`=?, `csalutatio`=?, `nhisage`=?, `nherage`=?, `cpartner`=?, `cpnumber`=?, `cinterests`=?, `ccontactby`=?, `cudf1`=?, `cudf2`=?, `cudf3`=?, `cudfms1`=?, `cphonecty`=?, `cphonearea`=?, `cphonecty2`=?, `cphoneare2`=?, `cfaxcty`=?, `cfaxarea`=?, `cmobcty`=?, `cmobarea`=?, `cgender`=?, `dlastedit`=?, `cudfms2`=?, `chisbdayd`=?, `chisbdaym`=?, `chisbdayy`=?, `cherbdayd`=?, `cherbdaym`=?, `cherbdayy`=?, `cweddayd`=?, `cweddaym`=?, `cweddayy`=?, `ltextmsg`=?, `lemailmsg`=?, `caddressid`=?, `ncreditlmt`=?, `ccompany`=?, `noverride`=?, `npaycred`=?, `nminpay`=? WHERE `CUNIQUEID`=?", m_conn)
        ' Binding is positional here too. This list follows the SET order, with the WHERE key
        ' added last. The row is found by cuniqueid while `id` is written, so this command can
        ' change a customer's id but never its cuniqueid. Columns left out of the SET list keep
        ' whatever is stored when this runs. These include firstdate, lastsale, the sales and pay
        ' totals, the loyalty and per-day points, photo, card_info, the export flags and nstatus.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", DataRowVersion.Current, False, Nothing))
        ' name is Parameters(1) here, as in the insert. From stop onward the positions differ,
        ' because many insert columns are absent from this SET list. stop, for example, is index
        ' 13 in the insert and index 8 here, so values cannot be copied across by index.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("name", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("addr1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addr1", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("addr2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addr2", DataRowVersion.Current, False, Nothing))
        ' Every run writes all seventy SET columns at once. A caller who wants to change one field
        ' must still assign the stored values to the other sixty-nine. Otherwise those columns
        ' take whatever the parameters happen to hold, which may be left over from an earlier run.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("town", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "town", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("county", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "county", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("postcode", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "postcode", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("tel", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("stop", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "stop", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("followon", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "followon", DataRowVersion.Current, False, Nothing))
        ' comments is set as a whole. The value assigned replaces the stored text; the command
        ' does not append to it.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("comments", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "comments", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("fax", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("email", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", DataRowVersion.Current, False, Nothing))
        ' poffset keeps its precision of 1 here. A value of 7 fits, while 10 needs two digits and
        ' does not.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("poffset", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "poffset", DataRowVersion.Current, False, Nothing))
        ' ndiscount at precision 5, scale 2: a value of 12.5 is held as 12.50 and fits. 1000 needs
        ' four digits before the point, where only three are allowed.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ndiscount", OleDbType.Numeric, 0, ParameterDirection.Input, CType(5, Byte), CType(2, Byte), "ndiscount", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("tel2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("lmailflag", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lmailflag", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("dhisbday", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dhisbday", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("dherbday", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dherbday", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("dwedding", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dwedding", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ccustgrp", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccustgrp", DataRowVersion.Current, False, Nothing))
        ' laccount is the Boolean at index 21 in this list. In the insert it is the 50th value,
        ' index 49.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("laccount", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "laccount", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cmobile", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ccensus", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccensus", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("caddr3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddr3", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ccountry", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccountry", DataRowVersion.Current, False, Nothing))
        ' ctitle is written here and, through a separate parameter, in customersearchfullname. An
        ' update here leaves the full-name row's title as it was until that table's own update
        ' runs.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ctitle", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctitle", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cfname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfname", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cmname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmname", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("clname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "clname", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cknownas", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cknownas", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("csalutatio", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "csalutatio", DataRowVersion.Current, False, Nothing))
        ' nhisage is index 32 here. The two age values stay next to each other in every list.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("nhisage", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nhisage", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("nherage", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nherage", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cpartner", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpartner", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cpnumber", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpnumber", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cinterests", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cinterests", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ccontactby", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccontactby", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cudf1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf1", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cudf2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cudf3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf3", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cudfms1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudfms1", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cphonecty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cphonearea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonearea", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cphonecty2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cphoneare2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoneare2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cfaxcty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxcty", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cfaxarea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cmobcty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobcty", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cmobarea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cgender", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cgender", DataRowVersion.Current, False, Nothing))
        ' dlastedit is index 51 here and the 86th value in the insert. It is the only timestamp
        ' this update writes, because dsignedin is not in the SET list.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("dlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dlastedit", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cudfms2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudfms2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("chisbdayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("chisbdaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("chisbdayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cherbdayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cherbdaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cherbdayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cweddayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cweddaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cweddayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ltextmsg", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltextmsg", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("lemailmsg", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lemailmsg", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("caddressid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddressid", DataRowVersion.Current, False, Nothing))
        ' ncreditlmt here has the same 11,2 size as in the insert. A limit of 1500 is sent as
        ' 1500.00.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ncreditlmt", OleDbType.Numeric, 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "ncreditlmt", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("ccompany", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccompany", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("noverride", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "noverride", DataRowVersion.Current, False, Nothing))
        ' npaycred has two digits. 99 fits and 100 does not.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("npaycred", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "npaycred", DataRowVersion.Current, False, Nothing))
        ' nminpay is index 69, the last SET value, so the key follows at index 70. ExecuteNonQuery
        ' on this command returns the number of rows changed: 0 when no row has the given
        ' cuniqueid, and more than 1 when the key is repeated.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("nminpay", OleDbType.Numeric, 0, ParameterDirection.Input, CType(9, Byte), CType(2, Byte), "nminpay", DataRowVersion.Current, False, Nothing))
        ' Binds the WHERE `CUNIQUEID`=? placeholder. It must stay the final entry because it is
        ' the last ? in the text. Placing a SET column after it would swap the key with that
        ' column's value.
        cmdCustomerUpdate.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))

        ' This mirrors the update above with the roles reversed. The row is found by `id` and
        ' `cuniqueid` is written, so this command can change the unique id but not the id. The
        ' other SET columns match the update above in name and order.
        cmdCustomerUpdateID = New OleDbCommand("UPDATE `customer` SET `cuniqueid`=?, `name`=?, `addr1`=?, `addr2`=?, `town`=?, `county`=?, `postcode`=?, `tel`=?, `stop`=?, `followon`=?, `comments`=?, `fax`=?, `email`=?, `poffset`=?, `ndiscount`=?, `tel2`=?, `lmailflag`=?, `dhisbday`=?, `dherbday`=?, `dwedding`=?, `ccustgrp`=?, `laccount`=?, `cmobile`=?, `ccensus`=?, `caddr3`=?, `ccountry`=?, `ctitle`=?, `cfname`=?, `cmname`=?, `clname`=?, `cknownas`=?, `csalutatio`=?, `nhisage`=?, `nherage`=?, `cpartner`=?, `cpnumber`=?, `cinterests`=?, `ccontactby`=?, `cudf1`=?, `cudf2`=?, `cudf3`=?, `cudfms1`=?, `cphonecty`=?, `cphonearea`=?, `cphonecty2`=?, `cphoneare2`=?, `cfaxcty`=?, `cfaxarea`=?, `cmobcty`=?, `cmobarea`=?, `cgender`=?, `dlastedit`=?, `cudfms2`=?, `chisbdayd`=?, `chisbdaym`=?, `chisbdayy`=?, `cherbdayd`=?, `cherbdaym`=?, `cherbdayy`=?, `cweddayd`=?, `cweddaym`=?, `cweddayy`=?, `ltextmsg`=?, `lemailmsg`=?, `caddressid`=?, `ncreditlmt`=?, `ccompany`=?, `noverride`=?, `npaycred`=?, `nminpay`=? WHERE `ID`=?", m_conn)
        ' The first placeholder here is cuniqueid, not id. A list copied from the other update has
        ' to be changed at both its first and last entries.
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cuniqueid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cuniqueid", DataRowVersion.Current, False, Nothing))
        ' A caller that fills this command from the other update's values can copy indexes 1 to 69
        ' straight across. Only index 0 and index 70 need the two keys placed the other way round.
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("name", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("addr1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addr1", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("addr2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addr2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("town", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "town", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("county", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "county", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("postcode", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "postcode", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("tel", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("stop", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "stop", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("followon", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "followon", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("comments", OleDbType.LongVarChar, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "comments", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("fax", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("email", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", DataRowVersion.Current, False, Nothing))
        ' poffset here has the same one-digit size as in the other two customer commands.
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("poffset", OleDbType.Numeric, 0, ParameterDirection.Input, CType(1, Byte), CType(0, Byte), "poffset", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ndiscount", OleDbType.Numeric, 0, ParameterDirection.Input, CType(5, Byte), CType(2, Byte), "ndiscount", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("tel2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("lmailflag", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lmailflag", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("dhisbday", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dhisbday", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("dherbday", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dherbday", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("dwedding", OleDbType.DBDate, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dwedding", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ccustgrp", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccustgrp", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("laccount", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "laccount", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cmobile", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ccensus", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccensus", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("caddr3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddr3", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ccountry", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccountry", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ctitle", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ctitle", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cfname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfname", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cmname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmname", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("clname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "clname", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cknownas", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cknownas", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("csalutatio", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "csalutatio", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("nhisage", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nhisage", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("nherage", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "nherage", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cpartner", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpartner", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cpnumber", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cpnumber", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cinterests", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cinterests", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ccontactby", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccontactby", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cudf1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf1", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cudf2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cudf3", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudf3", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cudfms1", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudfms1", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cphonecty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cphonearea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonearea", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cphonecty2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphonecty2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cphoneare2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cphoneare2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cfaxcty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxcty", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cfaxarea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cfaxarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cmobcty", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobcty", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cmobarea", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobarea", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cgender", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cgender", DataRowVersion.Current, False, Nothing))
        ' dlastedit is index 51 here, the same as in cmdCustomerUpdate.
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("dlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dlastedit", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cudfms2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cudfms2", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("chisbdayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("chisbdaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("chisbdayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "chisbdayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cherbdayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cherbdaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cherbdayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cherbdayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cweddayd", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddayd", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cweddaym", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddaym", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("cweddayy", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cweddayy", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ltextmsg", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ltextmsg", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("lemailmsg", OleDbType.Boolean, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "lemailmsg", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("caddressid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "caddressid", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ncreditlmt", OleDbType.Numeric, 0, ParameterDirection.Input, CType(11, Byte), CType(2, Byte), "ncreditlmt", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("ccompany", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ccompany", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("noverride", OleDbType.Numeric, 0, ParameterDirection.Input, CType(3, Byte), CType(0, Byte), "noverride", DataRowVersion.Current, False, Nothing))
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("npaycred", OleDbType.Numeric, 0, ParameterDirection.Input, CType(2, Byte), CType(0, Byte), "npaycred", DataRowVersion.Current, False, Nothing))
        ' Every row whose id matches is updated. If several rows share an id, they all receive the
        ' same cuniqueid and the same other values. The count from cmdCustomerFindID shows
        ' beforehand how many rows would be touched.
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("nminpay", OleDbType.Numeric, 0, ParameterDirection.Input, CType(9, Byte), CType(2, Byte), "nminpay", DataRowVersion.Current, False, Nothing))
        ' Binds the WHERE `ID`=? placeholder and must remain the last parameter.
        cmdCustomerUpdateID.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", DataRowVersion.Current, False, Nothing))

        'Find
        cmdCustomerFind = New OleDbCommand("SELECT COUNT(*) FROM `customer` WHERE `cuniqueid`=?", m_conn)
        ' Returns a single count, not rows. Zero means no customer has this cuniqueid. A value
        ' above one means the key is held by several rows, and the update and delete keyed on it
        ' would then act on all of them.
        cmdCustomerFind.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        'Find ID
        cmdCustomerFindID = New OleDbCommand("SELECT COUNT(*) FROM `customer` WHERE `id`=?", m_conn)
        ' The same count check, but on `id`. The two keys are tested by separate commands, so a
        ' row can match on one and not the other.
        cmdCustomerFindID.Parameters.Add("id", OleDbType.Char, 0)

        'Find Search
        cmdCustomerSearchFind = New OleDbCommand("SELECT COUNT(*) FROM `customersearch` WHERE `id`=?", m_conn)
        ' The search table is keyed on `id` alone. When an update changes a customer's id, the
        ' search row stored under the old id is matched neither by this count nor by the search
        ' update below.
        cmdCustomerSearchFind.Parameters.Add("id", OleDbType.Char, 0)

        'Insert Search
        cmdCustomerSearchInsert = New OleDbCommand("INSERT INTO `customersearch` (`id`, `name`, `postcode`, `tel`, `cmobile`, `tel2`, `fax`, `addressid`, `dtlastedit`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' Nine parameters in the order of the nine columns listed, since binding is positional.
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", DataRowVersion.Current, False, Nothing))
        ' name is a single text value here. customersearch has no name-part columns, so it is the
        ' only name this table holds.
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("name", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        ' postcode is index 2 in this insert. Its value must be assigned here separately from the
        ' customer commands.
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("postcode", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "postcode", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("tel", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("cmobile", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("tel2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("fax", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        ' addressid is index 7, just before the timestamp.
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("addressid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addressid", DataRowVersion.Current, False, Nothing))
        ' dtlastedit is a DBTimeStamp, the same type as dlastedit in the customer table.
        cmdCustomerSearchInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))

        'Update Search
        cmdCustomerSearchUpdate = New OleDbCommand("UPDATE `customersearch` SET `name`=?, `postcode`=?, `tel`=?, `cmobile`=?, `tel2`=?, `fax`=?, `addressid`=?, `dtlastedit`=? WHERE `id`=?", m_conn)
        ' Unlike the insert, id comes last here because it feeds the WHERE placeholder. If no
        ' search row has that id, the update changes nothing and raises no error. A count from the
        ' find above shows whether there is a row to update.
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("name", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        ' Compared with the search insert, each column from name to dtlastedit moves down one
        ' index, and id moves from index 0 to index 8. postcode, for example, is index 2 in the
        ' insert and index 1 here.
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("postcode", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "postcode", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("tel", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("cmobile", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("tel2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("fax", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        ' addressid is index 6 here, against 7 in the insert.
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("addressid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addressid", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchUpdate.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", DataRowVersion.Current, False, Nothing))

        'Insert Full Name Search
        cmdCustomerSearchFullInsert = New OleDbCommand("INSERT INTO `customersearchfullname` (`id`, `cfname`, `cmname`, `clname`, `postcode`, `ctitle`, `tel`, `cmobile`, `tel2`, `fax`, `addressid`, `dtlastedit`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", m_conn)
        ' Twelve positional parameters matching the column list. cfname, cmname, clname and ctitle
        ' hold the name parts separately, where the other search table holds a single `name`.
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", DataRowVersion.Current, False, Nothing))
        ' In this insert the name parts take indexes 1 to 3 and ctitle takes index 5, with
        ' postcode between them at index 4.
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("cfname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("cmname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("clname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("postcode", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "postcode", DataRowVersion.Current, False, Nothing))
        ' ctitle follows postcode rather than the other name parts. A caller filling these
        ' parameters by position must keep that order.
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("ctitle", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("tel", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("cmobile", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("tel2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("fax", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("addressid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addressid", DataRowVersion.Current, False, Nothing))
        ' dtlastedit is index 11, the last of the twelve values.
        cmdCustomerSearchFullInsert.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))

        'Update Full Name Search
        cmdCustomerSearchFullUpdate = New OleDbCommand("UPDATE `customersearchfullname` SET `cfname`=?, `cmname`=?, `clname`=?, `postcode`=?, `ctitle`=?, `tel`=?, `cmobile`=?, `tel2`=?, `fax`=?, `addressid`=?, `dtlastedit`=? WHERE `id`=?", m_conn)
        ' The first eleven follow the SET order. id comes last for the WHERE placeholder.
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("cfname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        ' Each SET value sits one index lower than in the full-name insert: cfname 0, cmname 1,
        ' clname 2, postcode 3, ctitle 4. id moves to index 11.
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("cmname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("clname", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("postcode", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "postcode", DataRowVersion.Current, False, Nothing))
        ' ctitle is index 4 in this update, against 5 in the insert.
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("ctitle", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "name", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("tel", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("cmobile", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "cmobile", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("tel2", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "tel2", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("fax", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "fax", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("addressid", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "addressid", DataRowVersion.Current, False, Nothing))
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("dtlastedit", OleDbType.DBTimeStamp, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "dtlastedit", DataRowVersion.Current, False, Nothing))
        ' The WHERE key for the full-name table. It is index 11, the last of twelve.
        cmdCustomerSearchFullUpdate.Parameters.Add(New OleDbParameter("id", OleDbType.Char, 0, ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", DataRowVersion.Current, False, Nothing))

        ' Counts rows in customersearchfullname with the given id. A result of zero means the
        ' full-name update above would change nothing. A result above one means that update and
        ' the full-name delete would act on several rows. ExecuteScalar returns the count as a
        ' boxed number whose exact type depends on the provider, so converting it is more
        ' dependable than casting it directly.
        cmdCustomerSearchFullFind = New OleDbCommand("SELECT COUNT(*) FROM `customersearchfullname` WHERE `id`=?", m_conn)
        ' This Add overload sets only name, type and size. Direction stays Input, there is no
        ' source column, and a value must be assigned before each run.
        cmdCustomerSearchFullFind.Parameters.Add("id", OleDbType.Char, 0)

        'Delete
        cmdCustomerDelete = New OleDbCommand("DELETE FROM `customer` WHERE `cuniqueid`=?", m_conn)
        ' Removes only the customer row. The two search tables are cleared by their own commands
        ' keyed on `id`, so deleting by cuniqueid leaves those rows in place unless those commands
        ' run as well. Nothing here groups the statements into one transaction.
        cmdCustomerDelete.Parameters.Add("cuniqueid", OleDbType.Char, 0)

        'Delete ID
        cmdCustomerDeleteID = New OleDbCommand("DELETE FROM `customer` WHERE `id`=?", m_conn)
        ' Removes every customer row whose id matches, so when ids repeat, more than one row goes.
        ' cmdCustomerFindID gives the number that would be removed. These commands run on m_conn
        ' only once it is open. If a transaction is begun on it, each command needs its
        ' Transaction property set to that transaction before it can execute.
        cmdCustomerDeleteID.Parameters.Add("id", OleDbType.Char, 0)

        'Delete Search
        cmdCustomerSearchDelete = New OleDbCommand("DELETE FROM `customersearch` WHERE `id`=?", m_conn)
        ' Search rows are deleted by `id`. With no match, the command affects zero rows and does
        ' not fail.
        cmdCustomerSearchDelete.Parameters.Add("id", OleDbType.Char, 0)

        'Delete Full Name Search
        cmdCustomerSearchFullDelete = New OleDbCommand("DELETE FROM `customersearchfullname` WHERE `id`=?", m_conn)
        ' Same as the search delete above, for the full-name table. A missing id affects zero
        ' rows.
        cmdCustomerSearchFullDelete.Parameters.Add("id", OleDbType.Char, 0)

    End Sub

End Module

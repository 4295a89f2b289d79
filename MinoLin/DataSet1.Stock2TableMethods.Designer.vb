Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stock2DataTable
        Inherits Global.System.Data.TypedTableBase(Of stock2Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnplu = New Global.System.Data.DataColumn("plu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplu)
            Me.columndesc = New Global.System.Data.DataColumn("desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesc)
            Me.columndept = New Global.System.Data.DataColumn("dept", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndept)
            Me.columnsupp = New Global.System.Data.DataColumn("supp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsupp)
            Me.columnsuppcode = New Global.System.Data.DataColumn("suppcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsuppcode)
            Me.columncost = New Global.System.Data.DataColumn("cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncost)
            Me.columnvatcode = New Global.System.Data.DataColumn("vatcode", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvatcode)
            Me.columnvatrate = New Global.System.Data.DataColumn("vatrate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvatrate)
            Me.columnqty1 = New Global.System.Data.DataColumn("qty1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty1)
            Me.columnprice1 = New Global.System.Data.DataColumn("price1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice1)
            Me.columnqty2 = New Global.System.Data.DataColumn("qty2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty2)
            Me.columnprice2 = New Global.System.Data.DataColumn("price2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice2)
            Me.columnqty3 = New Global.System.Data.DataColumn("qty3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty3)
            Me.columnprice3 = New Global.System.Data.DataColumn("price3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice3)
            Me.columnqty4 = New Global.System.Data.DataColumn("qty4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty4)
            Me.columnprice4 = New Global.System.Data.DataColumn("price4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice4)
            Me.columnqty5 = New Global.System.Data.DataColumn("qty5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty5)
            Me.columnprice5 = New Global.System.Data.DataColumn("price5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice5)
            Me.columnqty6 = New Global.System.Data.DataColumn("qty6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqty6)
            Me.columnprice6 = New Global.System.Data.DataColumn("price6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprice6)
            Me.columnstock = New Global.System.Data.DataColumn("stock", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstock)
            Me.columncaseqty = New Global.System.Data.DataColumn("caseqty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaseqty)
            Me.columnmin = New Global.System.Data.DataColumn("min", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmin)
            Me.columnmax = New Global.System.Data.DataColumn("max", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmax)
            Me.columnstop = New Global.System.Data.DataColumn("stop", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnstop.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "stopColumn")
            Me.columnstop.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnstop")
            Me.columnstop.ExtendedProperties.Add("Generator_UserColumnName", "stop")
            MyBase.Columns.Add(Me.columnstop)
            Me.columnmixmatch = New Global.System.Data.DataColumn("mixmatch", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmixmatch)
            Me.columnpshift1 = New Global.System.Data.DataColumn("pshift1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpshift1)
            Me.columnpshift2 = New Global.System.Data.DataColumn("pshift2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpshift2)
            Me.columnpshift3 = New Global.System.Data.DataColumn("pshift3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpshift3)
            Me.columnpshift4 = New Global.System.Data.DataColumn("pshift4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpshift4)
            Me.columnpshift5 = New Global.System.Data.DataColumn("pshift5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpshift5)
            Me.columnpshift6 = New Global.System.Data.DataColumn("pshift6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpshift6)
            Me.columnfollowon = New Global.System.Data.DataColumn("followon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfollowon)
            Me.columnbonus = New Global.System.Data.DataColumn("bonus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbonus)
            Me.columnkitchen = New Global.System.Data.DataColumn("kitchen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkitchen)
            Me.columnopalert = New Global.System.Data.DataColumn("opalert", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnopalert)
            Me.columnprnalert = New Global.System.Data.DataColumn("prnalert", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprnalert)
            Me.columncomment1 = New Global.System.Data.DataColumn("comment1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomment1)
            Me.columncomment2 = New Global.System.Data.DataColumn("comment2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomment2)
            Me.columncomment3 = New Global.System.Data.DataColumn("comment3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomment3)
            Me.columnlocation = New Global.System.Data.DataColumn("location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlocation)
            Me.columncondiment1 = New Global.System.Data.DataColumn("condiment1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncondiment1)
            Me.columncondiment2 = New Global.System.Data.DataColumn("condiment2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncondiment2)
            Me.columncondiment3 = New Global.System.Data.DataColumn("condiment3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncondiment3)
            Me.columnqtydes1 = New Global.System.Data.DataColumn("qtydes1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtydes1)
            Me.columnqtydes2 = New Global.System.Data.DataColumn("qtydes2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtydes2)
            Me.columnqtydes3 = New Global.System.Data.DataColumn("qtydes3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtydes3)
            Me.columnqtydes4 = New Global.System.Data.DataColumn("qtydes4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtydes4)
            Me.columnqtydes5 = New Global.System.Data.DataColumn("qtydes5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtydes5)
            Me.columnqtydes6 = New Global.System.Data.DataColumn("qtydes6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqtydes6)
            Me.columnlastsold = New Global.System.Data.DataColumn("lastsold", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastsold)
            Me.columnlastrece = New Global.System.Data.DataColumn("lastrece", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastrece)
            Me.columnlastorder = New Global.System.Data.DataColumn("lastorder", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlastorder)
            Me.columnserialmin = New Global.System.Data.DataColumn("serialmin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserialmin)
            Me.columnserialmax = New Global.System.Data.DataColumn("serialmax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserialmax)
            Me.columnopcomment = New Global.System.Data.DataColumn("opcomment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnopcomment)
            Me.columnquestion1 = New Global.System.Data.DataColumn("question1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquestion1)
            Me.columnquestion2 = New Global.System.Data.DataColumn("question2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquestion2)
            Me.columnquestion3 = New Global.System.Data.DataColumn("question3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnquestion3)
            Me.columncomprece = New Global.System.Data.DataColumn("comprece", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomprece)
            Me.columnopening = New Global.System.Data.DataColumn("opening", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnopening)
            Me.columnstockin = New Global.System.Data.DataColumn("stockin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstockin)
            Me.columnstockout = New Global.System.Data.DataColumn("stockout", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstockout)
            Me.columnavgcost = New Global.System.Data.DataColumn("avgcost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavgcost)
            Me.columnlasttake = New Global.System.Data.DataColumn("lasttake", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlasttake)
            Me.columnmaxdisc = New Global.System.Data.DataColumn("maxdisc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmaxdisc)
            Me.columnloypoints = New Global.System.Data.DataColumn("loypoints", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloypoints)
            Me.columncompstock = New Global.System.Data.DataColumn("compstock", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompstock)
            Me.columnpostsale = New Global.System.Data.DataColumn("postsale", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpostsale)
            Me.columntakeout = New Global.System.Data.DataColumn("takeout", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntakeout)
            Me.columnnonstock = New Global.System.Data.DataColumn("nonstock", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnonstock)
            Me.columncustpts = New Global.System.Data.DataColumn("custpts", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncustpts)
            Me.columnphoto = New Global.System.Data.DataColumn("photo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnphoto)
            Me.columnremtext1 = New Global.System.Data.DataColumn("remtext1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremtext1)
            Me.columnremtext2 = New Global.System.Data.DataColumn("remtext2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremtext2)
            Me.columnloyex = New Global.System.Data.DataColumn("loyex", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloyex)
            Me.columnredonrem = New Global.System.Data.DataColumn("redonrem", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnredonrem)
            Me.columnshelf_lab = New Global.System.Data.DataColumn("shelf_lab", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnshelf_lab)
            Me.columnprod_lab = New Global.System.Data.DataColumn("prod_lab", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprod_lab)
            Me.columnsales_qty = New Global.System.Data.DataColumn("sales_qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsales_qty)
            Me.columncasecost = New Global.System.Data.DataColumn("casecost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncasecost)
            Me.columnsaleslabel = New Global.System.Data.DataColumn("saleslabel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaleslabel)
            Me.columnlabelprn = New Global.System.Data.DataColumn("labelprn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlabelprn)
            Me.columncwmgroup = New Global.System.Data.DataColumn("cwmgroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncwmgroup)
            Me.columncwmplu = New Global.System.Data.DataColumn("cwmplu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncwmplu)
            Me.columnnuovqty = New Global.System.Data.DataColumn("nuovqty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnuovqty)
            Me.columncuovlabel = New Global.System.Data.DataColumn("cuovlabel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuovlabel)
            Me.columnnweight = New Global.System.Data.DataColumn("nweight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnweight)
            Me.columnlweighable = New Global.System.Data.DataColumn("lweighable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlweighable)
            Me.columncgroupid = New Global.System.Data.DataColumn("cgroupid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncgroupid)
            Me.columncuniqueid = New Global.System.Data.DataColumn("cuniqueid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncuniqueid)
            Me.columnnonorder = New Global.System.Data.DataColumn("nonorder", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnonorder)
            Me.columnlghost = New Global.System.Data.DataColumn("lghost", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlghost)
            Me.columnnghostsell = New Global.System.Data.DataColumn("nghostsell", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnghostsell)
            Me.columnnghostmsel = New Global.System.Data.DataColumn("nghostmsel", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnghostmsel)
            Me.columncmasterplu = New Global.System.Data.DataColumn("cmasterplu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncmasterplu)
            Me.columnlmodifier = New Global.System.Data.DataColumn("lmodifier", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlmodifier)
            Me.columncdefloc = New Global.System.Data.DataColumn("cdefloc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncdefloc)
            Me.columnletopup = New Global.System.Data.DataColumn("letopup", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnletopup)
            Me.columnlrecipe = New Global.System.Data.DataColumn("lrecipe", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlrecipe)
            Me.columnlonfly = New Global.System.Data.DataColumn("lonfly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlonfly)
            Me.columnluncexport = New Global.System.Data.DataColumn("luncexport", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnluncexport)
            Me.columnltracking = New Global.System.Data.DataColumn("ltracking", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnltracking)
            Me.columnndcstubs = New Global.System.Data.DataColumn("ndcstubs", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnndcstubs)
            Me.columnlrepair = New Global.System.Data.DataColumn("lrepair", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlrepair)
            Me.columnnrepmargin = New Global.System.Data.DataColumn("nrepmargin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrepmargin)
            Me.columnldcmeasure = New Global.System.Data.DataColumn("ldcmeasure", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnldcmeasure)
            Me.columnnwsfcolour = New Global.System.Data.DataColumn("nwsfcolour", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnwsfcolour)
            Me.columnnwsbcolour = New Global.System.Data.DataColumn("nwsbcolour", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnwsbcolour)
            Me.columnlwsexclude = New Global.System.Data.DataColumn("lwsexclude", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlwsexclude)
            Me.columnlsageexcl = New Global.System.Data.DataColumn("lsageexcl", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlsageexcl)
            Me.columnnwsseq = New Global.System.Data.DataColumn("nwsseq", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnwsseq)
            Me.columnlusepict = New Global.System.Data.DataColumn("lusepict", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlusepict)
            Me.columnlnontax = New Global.System.Data.DataColumn("lnontax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnontax)
            Me.columnltrainee = New Global.System.Data.DataColumn("ltrainee", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnltrainee)
            Me.columnlnoreturn = New Global.System.Data.DataColumn("lnoreturn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlnoreturn)
            Me.columnlwsconsol = New Global.System.Data.DataColumn("lwsconsol", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlwsconsol)
            Me.columnlascondi = New Global.System.Data.DataColumn("lascondi", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlascondi)
            Me.columnlusedmm = New Global.System.Data.DataColumn("lusedmm", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlusedmm)
            Me.columnctheme = New Global.System.Data.DataColumn("ctheme", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctheme)
            Me.columnnrcpremote = New Global.System.Data.DataColumn("nrcpremote", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnrcpremote)
            Me.columnmrcpinst = New Global.System.Data.DataColumn("mrcpinst", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmrcpinst)
            Me.columnlrcpdispla = New Global.System.Data.DataColumn("lrcpdispla", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlrcpdispla)
            Me.columnlrcpdtrain = New Global.System.Data.DataColumn("lrcpdtrain", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlrcpdtrain)
            Me.columnnthfcolour = New Global.System.Data.DataColumn("nthfcolour", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnthfcolour)
            Me.columnlvoucher = New Global.System.Data.DataColumn("lvoucher", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlvoucher)
            Me.columnlvchaccnt = New Global.System.Data.DataColumn("lvchaccnt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlvchaccnt)
            Me.columnlvchticket = New Global.System.Data.DataColumn("lvchticket", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlvchticket)
            Me.columnlvchserial = New Global.System.Data.DataColumn("lvchserial", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlvchserial)
            Me.columnlfreqplu = New Global.System.Data.DataColumn("lfreqplu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlfreqplu)
            Me.columnifrequency = New Global.System.Data.DataColumn("ifrequency", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnifrequency)
            Me.columnldelivery = New Global.System.Data.DataColumn("ldelivery", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnldelivery)
            Me.columnilabwareid = New Global.System.Data.DataColumn("ilabwareid", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnilabwareid)
            Me.columnlpackage = New Global.System.Data.DataColumn("lpackage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlpackage)
            Me.columnnthbcolour = New Global.System.Data.DataColumn("nthbcolour", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnthbcolour)
            Me.columnlinsurance = New Global.System.Data.DataColumn("linsurance", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlinsurance)
            Me.columnnonorderu = New Global.System.Data.DataColumn("nonorderu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnonorderu)
            Me.columndtlastedit = New Global.System.Data.DataColumn("dtlastedit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtlastedit)
            Me.columnleodprint = New Global.System.Data.DataColumn("leodprint", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnleodprint)
            Me.columnlsquidrdm = New Global.System.Data.DataColumn("lsquidrdm", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlsquidrdm)
            Me.columnlsquidtop = New Global.System.Data.DataColumn("lsquidtop", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlsquidtop)
            Me.columnplu.MaxLength = 14
            Me.columndesc.MaxLength = 30
            Me.columndept.MaxLength = 10
            Me.columnsupp.MaxLength = 10
            Me.columnsuppcode.MaxLength = 20
            Me.columnfollowon.MaxLength = 20
            Me.columncomment1.MaxLength = 30
            Me.columncomment2.MaxLength = 30
            Me.columncomment3.MaxLength = 30
            Me.columnlocation.MaxLength = 30
            Me.columnqtydes1.MaxLength = 8
            Me.columnqtydes2.MaxLength = 8
            Me.columnqtydes3.MaxLength = 8
            Me.columnqtydes4.MaxLength = 8
            Me.columnqtydes5.MaxLength = 8
            Me.columnqtydes6.MaxLength = 8
            Me.columnopcomment.MaxLength = 2147483647
            Me.columnphoto.MaxLength = 64
            Me.columnremtext1.MaxLength = 36
            Me.columnremtext2.MaxLength = 36
            Me.columnsaleslabel.MaxLength = 56
            Me.columnlabelprn.MaxLength = 56
            Me.columncwmgroup.MaxLength = 4
            Me.columncwmplu.MaxLength = 4
            Me.columncuovlabel.MaxLength = 10
            Me.columncgroupid.MaxLength = 10
            Me.columncuniqueid.MaxLength = 10
            Me.columncmasterplu.MaxLength = 10
            Me.columncdefloc.MaxLength = 10
            Me.columnctheme.MaxLength = 20
            Me.columnmrcpinst.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newstock2Row() As stock2Row
            Return CType(Me.NewRow,stock2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New stock2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(stock2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.stock2RowChangedEvent) Is Nothing) Then
                RaiseEvent stock2RowChanged(Me, New stock2RowChangeEvent(CType(e.Row,stock2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.stock2RowChangingEvent) Is Nothing) Then
                RaiseEvent stock2RowChanging(Me, New stock2RowChangeEvent(CType(e.Row,stock2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.stock2RowDeletedEvent) Is Nothing) Then
                RaiseEvent stock2RowDeleted(Me, New stock2RowChangeEvent(CType(e.Row,stock2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.stock2RowDeletingEvent) Is Nothing) Then
                RaiseEvent stock2RowDeleting(Me, New stock2RowChangeEvent(CType(e.Row,stock2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removestock2Row(ByVal row As stock2Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class

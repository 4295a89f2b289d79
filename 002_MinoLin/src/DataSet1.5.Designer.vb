Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class stockDataTable
        Inherits Global.System.Data.TypedTableBase(Of stockRow)
        
        Private columnplu As Global.System.Data.DataColumn
        
        Private columndesc As Global.System.Data.DataColumn
        
        Private columndept As Global.System.Data.DataColumn
        
        Private columnsupp As Global.System.Data.DataColumn
        
        Private columnsuppcode As Global.System.Data.DataColumn
        
        Private columncost As Global.System.Data.DataColumn
        
        Private columnvatcode As Global.System.Data.DataColumn
        
        Private columnvatrate As Global.System.Data.DataColumn
        
        Private columnqty1 As Global.System.Data.DataColumn
        
        Private columnprice1 As Global.System.Data.DataColumn
        
        Private columnqty2 As Global.System.Data.DataColumn
        
        Private columnprice2 As Global.System.Data.DataColumn
        
        Private columnqty3 As Global.System.Data.DataColumn
        
        Private columnprice3 As Global.System.Data.DataColumn
        
        Private columnqty4 As Global.System.Data.DataColumn
        
        Private columnprice4 As Global.System.Data.DataColumn
        
        Private columnqty5 As Global.System.Data.DataColumn
        
        Private columnprice5 As Global.System.Data.DataColumn
        
        Private columnqty6 As Global.System.Data.DataColumn
        
        Private columnprice6 As Global.System.Data.DataColumn
        
        Private columnstock As Global.System.Data.DataColumn
        
        Private columncaseqty As Global.System.Data.DataColumn
        
        Private columnmin As Global.System.Data.DataColumn
        
        Private columnmax As Global.System.Data.DataColumn
        
        Private columnstop As Global.System.Data.DataColumn
        
        Private columnmixmatch As Global.System.Data.DataColumn
        
        Private columnpshift1 As Global.System.Data.DataColumn
        
        Private columnpshift2 As Global.System.Data.DataColumn
        
        Private columnpshift3 As Global.System.Data.DataColumn
        
        Private columnpshift4 As Global.System.Data.DataColumn
        
        Private columnpshift5 As Global.System.Data.DataColumn
        
        Private columnpshift6 As Global.System.Data.DataColumn
        
        Private columnfollowon As Global.System.Data.DataColumn
        
        Private columnbonus As Global.System.Data.DataColumn
        
        Private columnkitchen As Global.System.Data.DataColumn
        
        Private columnopalert As Global.System.Data.DataColumn
        
        Private columnprnalert As Global.System.Data.DataColumn
        
        Private columncomment1 As Global.System.Data.DataColumn
        
        Private columncomment2 As Global.System.Data.DataColumn
        
        Private columncomment3 As Global.System.Data.DataColumn
        
        Private columnlocation As Global.System.Data.DataColumn
        
        Private columncondiment1 As Global.System.Data.DataColumn
        
        Private columncondiment2 As Global.System.Data.DataColumn
        
        Private columncondiment3 As Global.System.Data.DataColumn
        
        Private columnqtydes1 As Global.System.Data.DataColumn
        
        Private columnqtydes2 As Global.System.Data.DataColumn
        
        Private columnqtydes3 As Global.System.Data.DataColumn
        
        Private columnqtydes4 As Global.System.Data.DataColumn
        
        Private columnqtydes5 As Global.System.Data.DataColumn
        
        Private columnqtydes6 As Global.System.Data.DataColumn
        
        Private columnlastsold As Global.System.Data.DataColumn
        
        Private columnlastrece As Global.System.Data.DataColumn
        
        Private columnlastorder As Global.System.Data.DataColumn
        
        Private columnserialmin As Global.System.Data.DataColumn
        
        Private columnserialmax As Global.System.Data.DataColumn
        
        Private columnopcomment As Global.System.Data.DataColumn
        
        Private columnquestion1 As Global.System.Data.DataColumn
        
        Private columnquestion2 As Global.System.Data.DataColumn
        
        Private columnquestion3 As Global.System.Data.DataColumn
        
        Private columncomprece As Global.System.Data.DataColumn
        
        Private columnopening As Global.System.Data.DataColumn
        
        Private columnstockin As Global.System.Data.DataColumn
        
        Private columnstockout As Global.System.Data.DataColumn
        
        Private columnavgcost As Global.System.Data.DataColumn
        
        Private columnlasttake As Global.System.Data.DataColumn
        
        Private columnmaxdisc As Global.System.Data.DataColumn
        
        Private columnloypoints As Global.System.Data.DataColumn
        
        Private columncompstock As Global.System.Data.DataColumn
        
        Private columnpostsale As Global.System.Data.DataColumn
        
        Private columntakeout As Global.System.Data.DataColumn
        
        Private columnnonstock As Global.System.Data.DataColumn
        
        Private columncustpts As Global.System.Data.DataColumn
        
        Private columnphoto As Global.System.Data.DataColumn
        
        Private columnremtext1 As Global.System.Data.DataColumn
        
        Private columnremtext2 As Global.System.Data.DataColumn
        
        Private columnloyex As Global.System.Data.DataColumn
        
        Private columnredonrem As Global.System.Data.DataColumn
        
        Private columnshelf_lab As Global.System.Data.DataColumn
        
        Private columnprod_lab As Global.System.Data.DataColumn
        
        Private columnsales_qty As Global.System.Data.DataColumn
        
        Private columncasecost As Global.System.Data.DataColumn
        
        Private columnsaleslabel As Global.System.Data.DataColumn
        
        Private columnlabelprn As Global.System.Data.DataColumn
        
        Private columncwmgroup As Global.System.Data.DataColumn
        
        Private columncwmplu As Global.System.Data.DataColumn
        
        Private columnnuovqty As Global.System.Data.DataColumn
        
        Private columncuovlabel As Global.System.Data.DataColumn
        
        Private columnnweight As Global.System.Data.DataColumn
        
        Private columnlweighable As Global.System.Data.DataColumn
        
        Private columncgroupid As Global.System.Data.DataColumn
        
        Private columncuniqueid As Global.System.Data.DataColumn
        
        Private columnnonorder As Global.System.Data.DataColumn
        
        Private columnlghost As Global.System.Data.DataColumn
        
        Private columnnghostsell As Global.System.Data.DataColumn
        
        Private columnnghostmsel As Global.System.Data.DataColumn
        
        Private columncmasterplu As Global.System.Data.DataColumn
        
        Private columnlmodifier As Global.System.Data.DataColumn
        
        Private columncdefloc As Global.System.Data.DataColumn
        
        Private columnletopup As Global.System.Data.DataColumn
        
        Private columnlrecipe As Global.System.Data.DataColumn
        
        Private columnlonfly As Global.System.Data.DataColumn
        
        Private columnluncexport As Global.System.Data.DataColumn
        
        Private columnltracking As Global.System.Data.DataColumn
        
        Private columnndcstubs As Global.System.Data.DataColumn
        
        Private columnlrepair As Global.System.Data.DataColumn
        
        Private columnnrepmargin As Global.System.Data.DataColumn
        
        Private columnldcmeasure As Global.System.Data.DataColumn
        
        Private columnnwsfcolour As Global.System.Data.DataColumn
        
        Private columnnwsbcolour As Global.System.Data.DataColumn
        
        Private columnlwsexclude As Global.System.Data.DataColumn
        
        Private columnlsageexcl As Global.System.Data.DataColumn
        
        Private columnnwsseq As Global.System.Data.DataColumn
        
        Private columnlusepict As Global.System.Data.DataColumn
        
        Private columnlnontax As Global.System.Data.DataColumn
        
        Private columnltrainee As Global.System.Data.DataColumn
        
        Private columnlnoreturn As Global.System.Data.DataColumn
        
        Private columnlwsconsol As Global.System.Data.DataColumn
        
        Private columnlascondi As Global.System.Data.DataColumn
        
        Private columnlusedmm As Global.System.Data.DataColumn
        
        Private columnctheme As Global.System.Data.DataColumn
        
        Private columnnrcpremote As Global.System.Data.DataColumn
        
        Private columnmrcpinst As Global.System.Data.DataColumn
        
        Private columnlrcpdispla As Global.System.Data.DataColumn
        
        Private columnlrcpdtrain As Global.System.Data.DataColumn
        
        Private columnnthfcolour As Global.System.Data.DataColumn
        
        Private columnlvoucher As Global.System.Data.DataColumn
        
        Private columnlvchaccnt As Global.System.Data.DataColumn
        
        Private columnlvchticket As Global.System.Data.DataColumn
        
        Private columnlvchserial As Global.System.Data.DataColumn
        
        Private columnlfreqplu As Global.System.Data.DataColumn
        
        Private columnifrequency As Global.System.Data.DataColumn
        
        Private columnldelivery As Global.System.Data.DataColumn
        
        Private columnilabwareid As Global.System.Data.DataColumn
        
        Private columnlpackage As Global.System.Data.DataColumn
        
        Private columnnthbcolour As Global.System.Data.DataColumn
        
        Private columnlinsurance As Global.System.Data.DataColumn
        
        Private columnnonorderu As Global.System.Data.DataColumn
        
        Private columndtlastedit As Global.System.Data.DataColumn
        
        Private columnleodprint As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnplu = MyBase.Columns("plu")
            Me.columndesc = MyBase.Columns("desc")
            Me.columndept = MyBase.Columns("dept")
            Me.columnsupp = MyBase.Columns("supp")
            Me.columnsuppcode = MyBase.Columns("suppcode")
            Me.columncost = MyBase.Columns("cost")
            Me.columnvatcode = MyBase.Columns("vatcode")
            Me.columnvatrate = MyBase.Columns("vatrate")
            Me.columnqty1 = MyBase.Columns("qty1")
            Me.columnprice1 = MyBase.Columns("price1")
            Me.columnqty2 = MyBase.Columns("qty2")
            Me.columnprice2 = MyBase.Columns("price2")
            Me.columnqty3 = MyBase.Columns("qty3")
            Me.columnprice3 = MyBase.Columns("price3")
            Me.columnqty4 = MyBase.Columns("qty4")
            Me.columnprice4 = MyBase.Columns("price4")
            Me.columnqty5 = MyBase.Columns("qty5")
            Me.columnprice5 = MyBase.Columns("price5")
            Me.columnqty6 = MyBase.Columns("qty6")
            Me.columnprice6 = MyBase.Columns("price6")
            Me.columnstock = MyBase.Columns("stock")
            Me.columncaseqty = MyBase.Columns("caseqty")
            Me.columnmin = MyBase.Columns("min")
            Me.columnmax = MyBase.Columns("max")
            Me.columnstop = MyBase.Columns("stop")
            Me.columnmixmatch = MyBase.Columns("mixmatch")
            Me.columnpshift1 = MyBase.Columns("pshift1")
            Me.columnpshift2 = MyBase.Columns("pshift2")
            Me.columnpshift3 = MyBase.Columns("pshift3")
            Me.columnpshift4 = MyBase.Columns("pshift4")
            Me.columnpshift5 = MyBase.Columns("pshift5")
            Me.columnpshift6 = MyBase.Columns("pshift6")
            Me.columnfollowon = MyBase.Columns("followon")
            Me.columnbonus = MyBase.Columns("bonus")
            Me.columnkitchen = MyBase.Columns("kitchen")
            Me.columnopalert = MyBase.Columns("opalert")
            Me.columnprnalert = MyBase.Columns("prnalert")
            Me.columncomment1 = MyBase.Columns("comment1")
            Me.columncomment2 = MyBase.Columns("comment2")
            Me.columncomment3 = MyBase.Columns("comment3")
            Me.columnlocation = MyBase.Columns("location")
            Me.columncondiment1 = MyBase.Columns("condiment1")
            Me.columncondiment2 = MyBase.Columns("condiment2")
            Me.columncondiment3 = MyBase.Columns("condiment3")
            Me.columnqtydes1 = MyBase.Columns("qtydes1")
            Me.columnqtydes2 = MyBase.Columns("qtydes2")
            Me.columnqtydes3 = MyBase.Columns("qtydes3")
            Me.columnqtydes4 = MyBase.Columns("qtydes4")
            Me.columnqtydes5 = MyBase.Columns("qtydes5")
            Me.columnqtydes6 = MyBase.Columns("qtydes6")
            Me.columnlastsold = MyBase.Columns("lastsold")
            Me.columnlastrece = MyBase.Columns("lastrece")
            Me.columnlastorder = MyBase.Columns("lastorder")
            Me.columnserialmin = MyBase.Columns("serialmin")
            Me.columnserialmax = MyBase.Columns("serialmax")
            Me.columnopcomment = MyBase.Columns("opcomment")
            Me.columnquestion1 = MyBase.Columns("question1")
            Me.columnquestion2 = MyBase.Columns("question2")
            Me.columnquestion3 = MyBase.Columns("question3")
            Me.columncomprece = MyBase.Columns("comprece")
            Me.columnopening = MyBase.Columns("opening")
            Me.columnstockin = MyBase.Columns("stockin")
            Me.columnstockout = MyBase.Columns("stockout")
            Me.columnavgcost = MyBase.Columns("avgcost")
            Me.columnlasttake = MyBase.Columns("lasttake")
            Me.columnmaxdisc = MyBase.Columns("maxdisc")
            Me.columnloypoints = MyBase.Columns("loypoints")
            Me.columncompstock = MyBase.Columns("compstock")
            Me.columnpostsale = MyBase.Columns("postsale")
            Me.columntakeout = MyBase.Columns("takeout")
            Me.columnnonstock = MyBase.Columns("nonstock")
            Me.columncustpts = MyBase.Columns("custpts")
            Me.columnphoto = MyBase.Columns("photo")
            Me.columnremtext1 = MyBase.Columns("remtext1")
            Me.columnremtext2 = MyBase.Columns("remtext2")
            Me.columnloyex = MyBase.Columns("loyex")
            Me.columnredonrem = MyBase.Columns("redonrem")
            Me.columnshelf_lab = MyBase.Columns("shelf_lab")
            Me.columnprod_lab = MyBase.Columns("prod_lab")
            Me.columnsales_qty = MyBase.Columns("sales_qty")
            Me.columncasecost = MyBase.Columns("casecost")
            Me.columnsaleslabel = MyBase.Columns("saleslabel")
            Me.columnlabelprn = MyBase.Columns("labelprn")
            Me.columncwmgroup = MyBase.Columns("cwmgroup")
            Me.columncwmplu = MyBase.Columns("cwmplu")
            Me.columnnuovqty = MyBase.Columns("nuovqty")
            Me.columncuovlabel = MyBase.Columns("cuovlabel")
            Me.columnnweight = MyBase.Columns("nweight")
            Me.columnlweighable = MyBase.Columns("lweighable")
            Me.columncgroupid = MyBase.Columns("cgroupid")
            Me.columncuniqueid = MyBase.Columns("cuniqueid")
            Me.columnnonorder = MyBase.Columns("nonorder")
            Me.columnlghost = MyBase.Columns("lghost")
            Me.columnnghostsell = MyBase.Columns("nghostsell")
            Me.columnnghostmsel = MyBase.Columns("nghostmsel")
            Me.columncmasterplu = MyBase.Columns("cmasterplu")
            Me.columnlmodifier = MyBase.Columns("lmodifier")
            Me.columncdefloc = MyBase.Columns("cdefloc")
            Me.columnletopup = MyBase.Columns("letopup")
            Me.columnlrecipe = MyBase.Columns("lrecipe")
            Me.columnlonfly = MyBase.Columns("lonfly")
            Me.columnluncexport = MyBase.Columns("luncexport")
            Me.columnltracking = MyBase.Columns("ltracking")
            Me.columnndcstubs = MyBase.Columns("ndcstubs")
            Me.columnlrepair = MyBase.Columns("lrepair")
            Me.columnnrepmargin = MyBase.Columns("nrepmargin")
            Me.columnldcmeasure = MyBase.Columns("ldcmeasure")
            Me.columnnwsfcolour = MyBase.Columns("nwsfcolour")
            Me.columnnwsbcolour = MyBase.Columns("nwsbcolour")
            Me.columnlwsexclude = MyBase.Columns("lwsexclude")
            Me.columnlsageexcl = MyBase.Columns("lsageexcl")
            Me.columnnwsseq = MyBase.Columns("nwsseq")
            Me.columnlusepict = MyBase.Columns("lusepict")
            Me.columnlnontax = MyBase.Columns("lnontax")
            Me.columnltrainee = MyBase.Columns("ltrainee")
            Me.columnlnoreturn = MyBase.Columns("lnoreturn")
            Me.columnlwsconsol = MyBase.Columns("lwsconsol")
            Me.columnlascondi = MyBase.Columns("lascondi")
            Me.columnlusedmm = MyBase.Columns("lusedmm")
            Me.columnctheme = MyBase.Columns("ctheme")
            Me.columnnrcpremote = MyBase.Columns("nrcpremote")
            Me.columnmrcpinst = MyBase.Columns("mrcpinst")
            Me.columnlrcpdispla = MyBase.Columns("lrcpdispla")
            Me.columnlrcpdtrain = MyBase.Columns("lrcpdtrain")
            Me.columnnthfcolour = MyBase.Columns("nthfcolour")
            Me.columnlvoucher = MyBase.Columns("lvoucher")
            Me.columnlvchaccnt = MyBase.Columns("lvchaccnt")
            Me.columnlvchticket = MyBase.Columns("lvchticket")
            Me.columnlvchserial = MyBase.Columns("lvchserial")
            Me.columnlfreqplu = MyBase.Columns("lfreqplu")
            Me.columnifrequency = MyBase.Columns("ifrequency")
            Me.columnldelivery = MyBase.Columns("ldelivery")
            Me.columnilabwareid = MyBase.Columns("ilabwareid")
            Me.columnlpackage = MyBase.Columns("lpackage")
            Me.columnnthbcolour = MyBase.Columns("nthbcolour")
            Me.columnlinsurance = MyBase.Columns("linsurance")
            Me.columnnonorderu = MyBase.Columns("nonorderu")
            Me.columndtlastedit = MyBase.Columns("dtlastedit")
            Me.columnleodprint = MyBase.Columns("leodprint")
        End Sub
        
    End Class
    
End Class

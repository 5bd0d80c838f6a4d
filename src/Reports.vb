Imports CrystalDecisions.CrystalReports.Engine
' The reports that the forms print and show. Their .rpt designs are missing: each class declares
' the text objects, data tables and subreports that the forms set.

Public Class SaleBill_RPT
    Inherits ReportClass

    Public Sub New()
        ' The first argument is the report's name, and the rest name the DataSet tables whose rows
        ' render in the main body; SaleBill is the table a form must fill.
        MyBase.New("SaleBill_RPT", "SaleBill")
        ' Three objects per pass gives 24 in all: vat1 to vat8, amt1 to amt8 and tax1 to tax8.
        ' Naming vat9 throws ArgumentException.
        For i As Integer = 1 To 8
            DeclareTextObjects("vat" & i, "amt" & i, "tax" & i)
        Next
        ' Each subreport renders only the data given to it through OpenSubreport and
        ' SetDataSource; the main report's data set does not reach it.
        DeclareSubreport("ReportHeader.rpt", "Firm")
        DeclareSubreport("GoodsDesc.rpt", "GoodsDescription")
    End Sub
End Class

Public Class Receipt_RPT
    Inherits ReportClass

    Public Sub New()
        MyBase.New("Receipt_RPT", "Receipt")
        DeclareSubreport("ReportHeader.rpt", "Firm")
    End Sub
End Class

Public Class Purchase_RPT
    Inherits ReportClass

    Public Sub New()
        MyBase.New("Purchase_RPT", "PurchaseBill")
        ' Purchase_RPT and Sale_RPT declare the same three text objects and differ only in the
        ' table they render.
        DeclareTextObjects("txtfirmname", "txtrpttitle", "txtdaterange")
    End Sub
End Class

Public Class Sale_RPT
    Inherits ReportClass

    Public Sub New()
        MyBase.New("Sale_RPT", "SaleBill")
        DeclareTextObjects("txtfirmname", "txtrpttitle", "txtdaterange")
    End Sub
End Class

Public Class SaleLedger_RPT
    Inherits ReportClass

    Public Sub New()
        ' No table is listed, so the main body renders only its text objects, and all rows come
        ' from the two subreports.
        MyBase.New("SaleLedger_RPT")
        DeclareTextObjects("txtfirmname", "txtrpttitle", "txtdaterange", "totalsale", "totalreceipt", "totaldue")
        DeclareSubreport("SaleBill_Ledger.rpt", "SaleBill")
        DeclareSubreport("Receipt_Ledger.rpt", "Receipt")
    End Sub
End Class

Public Class SalePurchase_RPT
    Inherits ReportClass

    Public Sub New()
        MyBase.New("SalePurchase_RPT")
        DeclareTextObjects("txtfirmname", "txtrpttitle", "txtdaterange", "totalpurchase", "totalsale")
        DeclareSubreport("SalePurchase_Sale.rpt", "SaleBill")
        DeclareSubreport("SalePurchase_Purchase.rpt", "PurchaseBill")
    End Sub
End Class

Public Class Stock_RPT
    Inherits ReportClass

    Public Sub New()
        MyBase.New("Stock_RPT", "GoodsStock")
        DeclareTextObjects("txtfirmname")
    End Sub
End Class

Public Class Dealers_RPT
    Inherits ReportClass

    Public Sub New()
        MyBase.New("Dealers_RPT", "Dealer")
        DeclareTextObjects("txtfirmname")
    End Sub
End Class

Public Class ExpGain_RPT
    Inherits ReportClass

    Public Sub New()
        ' Both tables render, ExpDetails first, matching the two tables that ExpGainReport fills.
        MyBase.New("ExpGain_RPT", "ExpDetails", "GainDetails")
        DeclareTextObjects("txtfirmname", "txtdaterange")
    End Sub
End Class

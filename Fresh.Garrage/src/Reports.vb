Imports CrystalDecisions.CrystalReports.Engine

' The program's reports. Each one is shown with the data the form selects and the formula fields
' Firm_Name, Address, Title1 and Title2.
Public Class rptLedgerposition
    Inherits ReportDocument
End Class

Public Class rptAccountLedger
    Inherits ReportDocument
End Class

Public Class rptCustmerList
    Inherits ReportDocument
End Class

Public Class RptLabourCharges
    Inherits ReportDocument
End Class

Public Class rptSalesRegister
    Inherits ReportDocument
End Class

Public Class rptPurchaseRegister
    Inherits ReportDocument
End Class

Public Class rptStockPosition
    Inherits ReportDocument
End Class

Public Class rptStockLedger
    Inherits ReportDocument
End Class

Public Class rptJobCardMain
    Inherits ReportDocument
End Class

''' <summary>
''' The sales report that Sales_Report shows: its rows and formula fields are set by the window.
''' </summary>
Public NotInheritable Class SalesReportDocument
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' Typed wrapper over the embedded SaleHistoryReport.rpt, the layout of a customer's sale history (GetSaleHistoryReport).
''' FullResourceName must match the embedded resource's full name.
''' </summary>
Public Class SaleHistoryReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "SaleHistoryReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "GCRMService.SaleHistoryReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property
End Class

''' <summary>
''' Typed wrapper over the embedded B2CCustomerGridReport.rpt, the layout of the customer grid (GetGridReport); it holds the FilterHeader.rpt subreport.
''' FullResourceName must match the embedded resource's full name.
''' </summary>
Public Class B2CCustomerGridReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "B2CCustomerGridReport.rpt"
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
            Return "GCRMService.B2CCustomerGridReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property
End Class

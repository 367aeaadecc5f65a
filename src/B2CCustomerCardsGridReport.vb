''' <summary>
''' Typed wrapper over the embedded B2CCustomerCardsGridReport.rpt, the layout of the customer cards grid; it holds the FilterHeader.rpt subreport.
''' FullResourceName must match the embedded resource's full name.
''' </summary>
Public Class B2CCustomerCardsGridReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "B2CCustomerCardsGridReport.rpt"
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
            Return "GCRMService.B2CCustomerCardsGridReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property
End Class

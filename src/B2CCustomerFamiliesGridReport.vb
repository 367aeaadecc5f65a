''' <summary>
''' Typed wrapper over the embedded B2CCustomerFamiliesGridReport.rpt, the layout of the customer families grid; it holds the FilterHeader.rpt subreport.
''' FullResourceName must match the embedded resource's full name.
''' </summary>
Public Class B2CCustomerFamiliesGridReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "B2CCustomerFamiliesGridReport.rpt"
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
            Return "GCRMService.B2CCustomerFamiliesGridReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property
End Class

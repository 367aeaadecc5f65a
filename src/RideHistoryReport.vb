''' <summary>
''' Typed wrapper over the embedded RideHistoryReport.rpt, the layout of a customer's ride history (GetRideHistoryReport).
''' FullResourceName must match the embedded resource's full name.
''' </summary>
Public Class RideHistoryReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "RideHistoryReport.rpt"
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
            Return "GCRMService.RideHistoryReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property
End Class

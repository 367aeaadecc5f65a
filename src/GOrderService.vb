Imports Skidata.Services
Imports Skidata.CRMServices

''' <summary>
''' Singleton order provider registered with OrderServiceManager after login, behind
''' GOrderServiceForCashDesk when the cash desk registers that one first.
''' </summary>
Public Class GOrderService
    Inherits Skidata.CRMServices.OrderService

#Region " my instance management "

    Private Shared _myInstance As GOrderService = Nothing

    Private Sub New()
        MyBase.New()
    End Sub

    Public Shared ReadOnly Property MyInstance() As GOrderService
        Get
            If _myInstance Is Nothing Then
                _myInstance = New GOrderService()
            End If
            Return _myInstance
        End Get
    End Property

#End Region
#Region " limitation "

    Private _limitsByCall As Boolean = False

    ''' <summary>
    ''' True while the order pad is limited by a call to SetLimitation with a limitation.
    ''' </summary>
    Public ReadOnly Property LimitsByCall() As Boolean
        Get
            Return _limitsByCall
        End Get
    End Property

    Public Overrides Function SetLimitation(ByVal login As LoginView, ByVal limitationView As ObjectPadLimitationView) As ValidationView
        _limitsByCall = limitationView IsNot Nothing
        Return New ValidationView(True)
    End Function

#End Region

End Class

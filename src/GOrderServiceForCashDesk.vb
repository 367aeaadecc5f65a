' Adapts the base order service for the cash desk. A single shared instance checks whether an
' order or an order payment may be closed, hides the status property on non-quote orders, and
' keeps grid filter and sort settings in memory. Both right checks run the same chain of tests
' before looking up the cashier and requiring three permissions. The first failing test supplies
' the refusal message. The settings methods first read the LimitsByCall flag of the shared
' GOrderService instance. When it is set, saves report success but keep nothing, and retrievals
' return Nothing.
Imports GCRMService.GGlobal
Imports Skidata.Services
Imports Skidata.CRMServices

Public Class GOrderServiceForCashDesk
    Inherits Skidata.CRMServices.OrderService

#Region " constructor "
    'Localization
    Private Const _cLocalizationDomain As Integer = 5

#End Region
#Region " members "

    'behaviour
    Private _savedFilters As FilterView() = Nothing
    ''' <summary>
    ''' Together with _savedFilters, this holds the arrays last passed to SaveSorts and SaveFilters,
    ''' stored by reference. There is one instance and the login argument is ignored, so every
    ''' caller sees the same saved settings until the process ends.
    ''' </summary>
    Private _savedSorts As SortView() = Nothing

#End Region
#Region " class members (Message) "
    ''' <summary>
    ''' Looks up text in localization domain 5, using the enum member's integer value as the message
    ''' number.
    ''' </summary>
    Private Shared Function FindMessage(ByVal localizationNumber As LocalizationEnum) As String
        Return MyGMessage.FindMessage(_cLocalizationDomain, localizationNumber)
    End Function

    ''' <summary>
    ''' Members take implicit values starting at 0 in declaration order. Inserting or reordering a
    ''' member changes which localized message every later member retrieves.
    ''' </summary>
    Private Enum LocalizationEnum As Integer
        DatabaseIsDisconnected          'La base dati è momentaneamente indisponibile
        CashDeskDisallowOrder           'Il setup della cassa prevede l'inibizione alla gestione delle prenotazioni
        NullLoginIsNotAllowed           'impiegato non valido (nothing)
        NullOrderIsNotAllowed           'prenotazione non valida (nothing)
        NullOrderPaymentIsNotAllowed    'pagamento associato alla prenotazione non valido (nothing)
        CloseNotAllowedForArchivedOrder 'Non è possibile chiudere una prenotazione archivio
        CloseNotPendingOrderPaymentNotAllowed 'Non è possibile chiudere un pagamento differente da pending
    End Enum

#End Region
#Region " my instance management "

    Private Shared _myInstance As GOrderServiceForCashDesk = Nothing

    ''' <summary>
    ''' The constructor is private, so callers must go through MyInstance.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates the instance on first read and returns that same object on every later read.
    ''' </summary>
    Public Shared ReadOnly Property MyInstance() As GOrderServiceForCashDesk
        Get
            If _myInstance Is Nothing Then
                _myInstance = New GOrderServiceForCashDesk()
            End If
            Return _myInstance
        End Get
    End Property

#End Region
#Region " authorization "
    ''' <summary>
    ''' Only CloseOrder is evaluated, and any other function returns Nothing instead of a
    ''' ValidationView. The tests are ordered, so the first one that fails decides the message. For
    ''' example, a Nothing login while the database is disconnected reports NullLoginIsNotAllowed,
    ''' not DatabaseIsDisconnected.
    ''' </summary>
    Public Overrides Function GetOrderRight(
        ByVal login As LoginView, ByVal order As Skidata.CRMServices.OrderView, ByVal [function] As Skidata.CRMServices.OrderFunctionEnum) As Skidata.Services.ValidationView

        Select Case [function]
            Case Skidata.CRMServices.OrderFunctionEnum.CloseOrder
                If login Is Nothing Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.NullLoginIsNotAllowed))
                ElseIf Not MyGClient.IsConnected Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.DatabaseIsDisconnected))
                ElseIf Not MyGCRMService.CashDesk.Order.Value Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.CashDeskDisallowOrder))
                ElseIf order Is Nothing Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.NullOrderIsNotAllowed))
                ElseIf Not (order.Status = Skidata.CRMServices.OrderStatusEnum.Pending Or order.Status = Skidata.CRMServices.OrderStatusEnum.Closed) Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.CloseNotAllowedForArchivedOrder))

                Else
                    ' The cashier is found by the login's UserId. A missing cashier or a missing
                    ' permission among the three names both produce the GetExceptionString text.
                    Dim cashier As GData.GCashier = GData.GDataProxy.GetCashier(login.UserId)
                    If cashier IsNot Nothing AndAlso cashier.Allow("SCRMOrderManagement") AndAlso cashier.Allow("SCRMClientManagement") AndAlso cashier.Allow("SCRMOMEditTicket") Then
                        Return New ValidationView(True)
                    Else
                        Return New ValidationView(False, GetExceptionString())
                    End If
                End If
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' This mirrors GetOrderRight for the payment Close function. The differences are that the
    ''' payment must be Pending, and the third permission is SCRMOMEncashPayment rather than
    ''' SCRMOMEditTicket. Other functions return Nothing.
    ''' </summary>
    Public Overrides Function GetOrderPaymentRight(
        ByVal login As LoginView, ByVal orderPayment As Skidata.CRMServices.OrderPaymentView, ByVal [function] As Skidata.CRMServices.OrderPaymentFunctionEnum) As Skidata.Services.ValidationView

        Select Case [function]
            Case Skidata.CRMServices.OrderPaymentFunctionEnum.Close
                If login Is Nothing Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.NullLoginIsNotAllowed))
                ElseIf Not MyGClient.IsConnected Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.DatabaseIsDisconnected))
                ElseIf Not MyGCRMService.CashDesk.Order.Value Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.CashDeskDisallowOrder))
                ElseIf orderPayment Is Nothing Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.NullOrderPaymentIsNotAllowed))
                ElseIf Not orderPayment.Status = Skidata.CRMServices.OrderStatusEnum.Pending Then
                    Return New ValidationView(False, FindMessage(LocalizationEnum.CloseNotPendingOrderPaymentNotAllowed))
                Else
                    Dim cashier As GData.GCashier = GData.GDataProxy.GetCashier(login.UserId)
                    If cashier IsNot Nothing AndAlso cashier.Allow("SCRMOrderManagement") AndAlso cashier.Allow("SCRMClientManagement") AndAlso cashier.Allow("SCRMOMEncashPayment") Then
                        Return New ValidationView(True)
                    Else
                        Return New ValidationView(False, GetExceptionString())
                    End If


                End If
            Case Else
                Return Nothing
        End Select
    End Function

#End Region
#Region " behaviour for gui saving setting "
    ''' <summary>
    ''' Success is returned in both branches. When LimitsByCall is set, the filters are simply
    ''' dropped, so a later RetrieveFilters gives Nothing.
    ''' </summary>
    Public Overrides Function SaveFilters(ByVal login As LoginView, ByVal filters() As FilterView) As ValidationView
        If GOrderService.MyInstance.LimitsByCall Then
            Return New ValidationView(True)
        Else
            _savedFilters = filters
            Return New ValidationView(True)
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when LimitsByCall is set, and also when nothing has been saved yet.
    ''' </summary>
    Public Overrides Function RetrieveFilters(ByVal login As LoginView) As FilterView()
        If GOrderService.MyInstance.LimitsByCall Then
            Return Nothing
        Else
            Return _savedFilters
        End If
    End Function

    ''' <summary>
    ''' This follows the same rules as SaveFilters, applied to sort settings.
    ''' </summary>
    Public Overrides Function SaveSorts(ByVal login As LoginView, ByVal sorts() As SortView) As ValidationView
        If GOrderService.MyInstance.LimitsByCall Then
            Return New ValidationView(True)
        Else
            _savedSorts = sorts
            Return New ValidationView(True)
        End If
    End Function

    Public Overrides Function RetrieveSorts(ByVal login As LoginView) As SortView()
        If GOrderService.MyInstance.LimitsByCall Then
            Return Nothing
        Else
            Return _savedSorts
        End If
    End Function
#End Region

    ''' <summary>
    ''' For a non-null order that is not a quote, only the Status property is hidden and the base
    ''' class is not consulted. Quotes and a Nothing order fall through to the base implementation.
    ''' </summary>
    Public Overrides Function GetHiddenProperties(
            ByVal login As LoginView,
            ByVal order As Skidata.CRMServices.OrderView) As Skidata.CRMServices.AvailableProperties4OrderWindow
        If (order IsNot Nothing) AndAlso (Not order.IsQuote) Then
            Return Skidata.CRMServices.AvailableProperties4OrderWindow.Status
        End If
        Return MyBase.GetHiddenProperties(login, order)
    End Function

End Class 'GOrderServiceForCashDesk 

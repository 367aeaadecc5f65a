' Initializes the CRM service's subsystems in two stages and registers its services with the
' platform's service managers. The before-login stage starts the basic, data and message layers;
' the after-login stage starts card, client and device layers, connects the cashier and registers
' services. A flag per stage makes a stage return True once it has succeeded, and the
' role-specific entry points share that flag. The GGlobal module holds one lazily created instance
' of each subsystem, shared by this class and the service classes. Dispose stops the printing task
' only when this instance started it.
Imports System.Reflection
Imports System.IO

Imports Skidata.CRMServices
Imports Skidata.Services

Imports GBasic
Imports GData
Imports GCard
Imports GGCardSystem
Imports GGCLient
Imports GDevice

Public Class GGCRMService
  Implements IDisposable

#Region "Members"

  Private Const _cAddServicesForDebugging As Boolean = False
  Private _initBeforeLoginOK As Boolean = False
  Private _initAfterLoginOK As Boolean = False
  ''' <summary>
  ''' Set only when StartPrintingTask itself started the task, so Dispose leaves an already running
  ''' task alone.
  ''' </summary>
  Private _stopPrintingTaskIsRequired As Boolean = False

  ''' <summary>
  ''' Computed once, when the type is first used, so reading it creates the basic-layer instance
  ''' early.
  ''' </summary>
  Private Shared _cMessagePath As String = _
    Path.Combine(Path.Combine(GGlobal.MyGBasic.G7Path, "Message"), "GMGCRMService.mdb")

  Private _cashDesk As GCashDesk = Nothing

#End Region

#Region "Constructors"
#End Region

#Region "Properties"

  ''' <summary>
  ''' A failed lock-key read or cash desk lookup leaves the field Nothing, so each later access
  ''' tries again instead of caching the failure.
  ''' </summary>
  Public ReadOnly Property CashDesk() As GCashDesk
    Get
      If _cashDesk Is Nothing Then
        Dim myGBString As GBasic.GBString = New GBasic.GBString()
        If Not GGlobal.MyGBasic.LockKey(myGBString) Then
          Return Nothing
        End If

        _cashDesk = New GCashDesk()
        If Not GGlobal.MyGData.FindCashDeskWithLockKey(GGlobal.MyGData.CompanyCode, _
                                                       myGBString, _cashDesk) Then
          _cashDesk = Nothing
        End If
      End If

      Return _cashDesk
    End Get
  End Property

#End Region

#Region "Methods"

  ''' <summary>
  ''' Chooses which order services InitAfterLogin registers; CashDesk adds the cash-desk order
  ''' service ahead of the general one.
  ''' </summary>
  Private Enum RoleEnum
    CashDesk
    CRM
  End Enum

#Region "IDisposable"

  Public Sub Dispose() Implements IDisposable.Dispose

    If _stopPrintingTaskIsRequired Then
      GDevice.GTskPrinting.StopTskPrinting(False)
    End If
  End Sub

#End Region

  Public Function InitBeforeLogin_ForCashDeskUsing() As Boolean
    If _initBeforeLoginOK Then
      Return True
    End If

    _initBeforeLoginOK = InitBeforeLogin(RoleEnum.CashDesk)

    Return _initBeforeLoginOK
  End Function

  ''' <summary>
  ''' Shares its flag with the cash-desk variant, so after either succeeds this returns True without
  ''' running the stage again.
  ''' </summary>
  Public Function InitBeforeLogin_ForCRMUsing() As Boolean
    If _initBeforeLoginOK Then
      Return True
    End If

    _initBeforeLoginOK = InitBeforeLogin(RoleEnum.CRM)

    Return _initBeforeLoginOK
  End Function

  ''' <summary>
  ''' Stops at the first layer that fails; with the flag still False, a retry runs every Init from
  ''' the start.
  ''' </summary>
  Private Function InitBeforeLogin(role As RoleEnum) As Boolean
    If _initBeforeLoginOK Then
      Return True
    End If

    If Not GGlobal.MyGBasic.Init(True) Then
      Return False
    End If

    If Not GGlobal.MyGData.Init() Then
      Return False
    End If

    If Not GGlobal.MyGMessage.Init(_cMessagePath) Then
      Return False
    End If

    Return True
  End Function

  Public Function InitAfterLogin_ForCashDeskUsing(companyId As String, userId As String, userPassword As String) As Boolean
    If _initAfterLoginOK Then
      Return True
    End If

    _initAfterLoginOK = InitAfterLogin(RoleEnum.CashDesk, companyId, userId, userPassword)

    Return _initAfterLoginOK
  End Function

  Public Function InitAfterLogin_ForCRMUsing(companyId As String, userId As String, userPassword As String) As Boolean
    If _initAfterLoginOK Then
      Return True
    End If

    _initAfterLoginOK = InitAfterLogin(RoleEnum.CRM, companyId, userId, userPassword)

    Return _initAfterLoginOK
  End Function

  ''' <summary>
  ''' A False return leaves the flag unset, so a retry runs every subsystem Init again, including
  ''' those that already succeeded.
  ''' </summary>
  Private Function InitAfterLogin(role As RoleEnum, companyId As String, userId As String, userPassword As String) As Boolean
    If _initAfterLoginOK Then
      Return True
    End If

    ' companyId is used only for the client configuration, labels and card permission; the login
    ' itself takes its company code from userId.
    Dim companyCode As GBasic.GBString = GBasic.GGBasic.GetCompanyCodeFromId(companyId)
    If Not GGlobal.MyGCardSystem.Init() Then
      Return False
    End If
    If Not GGlobal.MyGCard.Init() Then
      Return False
    End If
    ' The client's Init result is not checked; when it is not connected the configuration, label
    ' and family steps are skipped and setup continues.
    GGlobal.MyGClient.Init(False, "GCRMService")
    If GGlobal.MyGClient.IsConnected Then
      GGlobal.MyGClient.CConfig.Find(companyCode)
      GGlobal.MyGClient.CopyInfoLabel(companyCode)
      GGlobal.MyGClient.ClearEmptyFamilies(companyCode)
    End If
    If Not GGlobal.MyGDevice.Init() Then
      Return False
    End If

    ' userId holds both the company code and the code, which are split apart for Connect; the
    ' cashier is looked up before connecting and passed in with the CashDesk property.
    Dim myCashier As GCashier = GData.GDataProxy.GetCashier(userId)
    If Not GGlobal.MyGData.Connect(GBasic.GGBasic.GetCompanyCodeFromId(userId), _
                                   GBasic.GGBasic.GetCodeFromId(userId), _
                                   New GBasic.GBString(userPassword), _
                                   True, _
                                   myCashier, _
                                   CashDesk) Then
      Return False
    End If

    GGlobal.MyGCardSystem.InitAfterConnect(myCashier)
    GGlobal.MyGCard.InitAfterConnect(myCashier)

    GGlobal.MyGCard.Allow(companyCode)

    '-----------------------------------------------------------
    GGlobal.MyGCard.MLoyaltyCard.Init()

    ' GOrderServiceForCashDesk must be the first entry because of IsPrimary
    If role = GGCRMService.RoleEnum.CashDesk Then
      OrderServiceManager.MyInstance.RegisteredServices.Add(GOrderServiceForCashDesk.MyInstance)
    End If
    OrderServiceManager.MyInstance.RegisteredServices().Add(GOrderService.MyInstance)
    B2CCustomerServiceManager.MyInstance.RegisteredServices().Add(GB2CCustomerService.MyInstance)
    CardServiceManager.MyInstance.RegisteredServices.Add(GCardService.MyInstance)
    CurrencyServiceManager.MyInstance.RegisteredServices.Add(GCurrencyService.MyInstance)
    FamilyServiceManager.MyInstance.RegisteredServices().Add(GFamilyService.MyInstance)

    '-----------------------------------------------------------
    _initAfterLoginOK = True
    Return True
  End Function

  Friend Function StartPrintingTask() As Boolean

    ' Returns True without setting the stop flag, so a task started elsewhere survives Dispose.
    If (GDevice.GTskPrinting.IsRunningTskPrinting()) Then
      Return True
    End If

    Dim returnValue = GDevice.GTskPrinting.StartTskPrinting()
    _stopPrintingTaskIsRequired = returnValue

    Return returnValue
  End Function

#End Region

End Class

''' <summary>
''' Each property creates its object on first access and then returns the same one, so every caller
''' shares one instance per subsystem.
''' </summary>
Module GGlobal

#Region "Members"

  Private _myGCRMService As GGCRMService
  Private _myGMessage As GMMessage
  Private _myGConfig As GConfig
  Private _myGBasic As GBGlobal
  Private _myGData As GDGlobal
  Private _myGCard As GCGlobal
  Private _myGCardSystem As GCSGlobal
  Private _myGClient As GGCGlobal
  Private _myGDevice As GDevGlobal
#End Region

#Region "Properties"

  Public ReadOnly Property MyGCRMService() As GCRMService.GGCRMService
    Get
      If _myGCRMService Is Nothing Then
        _myGCRMService = New GCRMService.GGCRMService()
      End If
      Return _myGCRMService
    End Get
  End Property

  Public ReadOnly Property MyGMessage() As GMMessage
    Get
      If _myGMessage Is Nothing Then
        _myGMessage = New GMMessage()
      End If
      Return _myGMessage
    End Get
  End Property

  Public ReadOnly Property MyGConfig() As GConfig
    Get
      If _myGConfig Is Nothing Then
        _myGConfig = New GConfig
        ' Set only at creation, so later changes to the flag by callers are kept.
        _myGConfig.bUseOpenFile = True
      End If
      Return _myGConfig
    End Get
  End Property

  Public ReadOnly Property MyGBasic() As GBasic.GGBasic
    Get
      If _myGBasic Is Nothing Then
        _myGBasic = New GBGlobal()
      End If
      ' Callers receive the inner object, not the holder created here.
      Return _myGBasic.GB
    End Get
  End Property

  Public ReadOnly Property MyGData() As GData.GGData
    Get
      If _myGData Is Nothing Then
        _myGData = New GDGlobal()
      End If
      Return _myGData.GD
    End Get
  End Property

  Public ReadOnly Property MyGCardSystem() As GGCardSystem.GGGCardSystem
    Get
      If _myGCardSystem Is Nothing Then
        _myGCardSystem = New GCSGlobal()
      End If
      Return _myGCardSystem.GGCS
    End Get
  End Property

  Public ReadOnly Property MyGCard() As GCard.GGCard
    Get
      If _myGCard Is Nothing Then
        _myGCard = New GCGlobal()
      End If
      Return _myGCard.GC
    End Get
  End Property

  Public ReadOnly Property MyGClient() As GGCLient.GGGCLient
    Get
      If _myGClient Is Nothing Then
        _myGClient = New GGCGlobal()
      End If
      Return _myGClient.GGC
    End Get
  End Property

  Public ReadOnly Property MyGDevice() As GDevice.GGDevice
    Get
      If _myGDevice Is Nothing Then
        _myGDevice = New GDevGlobal()
      End If
      Return _myGDevice.GDev
    End Get
  End Property

#End Region

End Module

Imports Skidata.Services
Imports Skidata.CRMServices
Imports SkiData.Resources
Imports SkiData.Resources.Objects
Imports GData
Imports GBasic
Imports GGCLient
Imports GDevice

Partial Public Class GB2CCustomerService
    Inherits B2CCustomerService

#Region "Constructor and instance"

    Private Const _cLocalizationDomain As Integer = 2

    Private Shared _myInstance As GB2CCustomerService = Nothing

    ''' <summary>
    ''' Creates every per-grid dictionary and starts on the Normal grid.
    ''' </summary>
    Private Sub New()
        MyBase.New()
        _sortOrders = New Dictionary(Of GridTypeEnum, List(Of String))()
        _sortDirections = New Dictionary(Of GridTypeEnum, Dictionary(Of String, GDeclaration.ESortDirection))()
        _filtersFromString = New Dictionary(Of GridTypeEnum, Dictionary(Of String, GBString))()
        _filtersFromInfoList = New Dictionary(Of GridTypeEnum, Dictionary(Of String, GBString))()
        _filtersFromTimePeriod = New Dictionary(Of GridTypeEnum, Dictionary(Of String, GBTimePeriod))()
        _dataTableUpdateIsNeeded = New Dictionary(Of GridTypeEnum, Boolean)()
        _dataTable = New Dictionary(Of GridTypeEnum, DataTable)()
        _totalObjectsNumber = New Dictionary(Of GridTypeEnum, Integer)()
        _totalObjectsNumberUpdateIsNeeded = New Dictionary(Of GridTypeEnum, Boolean)()
        _filteredObjectsNumber = New Dictionary(Of GridTypeEnum, Integer)()
        _currentPageNumber = New Dictionary(Of GridTypeEnum, Integer)()
        _filterItems = New Dictionary(Of GridTypeEnum, Dictionary(Of String, ShortView()))()
        _addNewB2CCustomer = New Dictionary(Of String, B2CCustomerView)()
        _femaleValue = FindMessage(LocalizationEnum.Female)
        _maleValue = FindMessage(LocalizationEnum.Male)
        _actualGridType = GridTypeEnum.Normal
        InitializeInternalValues(_actualGridType)
    End Sub

    Public Shared ReadOnly Property MyInstance() As GB2CCustomerService
        Get
            If _myInstance Is Nothing Then
                _myInstance = New GB2CCustomerService()
            End If
            Return _myInstance
        End Get
    End Property

    Private Shared Function FindMessage(ByVal localizationNumber As LocalizationEnum) As String
        Return MyGMessage.FindMessage(_cLocalizationDomain, CInt(localizationNumber))
    End Function

#End Region

#Region "Views"

    ''' <summary>
    ''' Nothing when the client is not found.
    ''' </summary>
    Public Overrides Function GetFullView(login As LoginView, id As String) As BaseView
        Dim client As New GClient
        If Not MyGClient.FindClient(GetCompanyCodeFromId(id), GetCodeFromId(id), client) Then
            Return Nothing
        End If
        Return GetB2CCustomerFrom(client)
    End Function

    Public Overrides Function GetShortView(login As LoginView, id As String) As ShortView
        Dim b2cCustomer As B2CCustomerView = CType(GetFullView(login, id), B2CCustomerView)
        If b2cCustomer Is Nothing Then
            Return Nothing
        End If
        Return New ShortView(b2cCustomer.Id, b2cCustomer.InternalReference, b2cCustomer.StringRepresentation)
    End Function

    ''' <summary>
    ''' False when a field that IsMandatoryField marks mandatory is empty in the view. A list id is
    ''' empty when it is empty or the "None" id.
    ''' </summary>
    Private Function CheckMandatoryFields(ByVal b2c As B2CCustomerView) As Boolean
        Dim fields As New Dictionary(Of B2CMandatoryFieldsEnum, Boolean) From {
            {B2CMandatoryFieldsEnum.Address1, String.IsNullOrEmpty(b2c.Address1)},
            {B2CMandatoryFieldsEnum.Address2, String.IsNullOrEmpty(b2c.Address2)},
            {B2CMandatoryFieldsEnum.Address3, String.IsNullOrEmpty(b2c.Address3)},
            {B2CMandatoryFieldsEnum.Address4, String.IsNullOrEmpty(b2c.Address4)},
            {B2CMandatoryFieldsEnum.BirthDate, b2c.BirthDateUnknown},
            {B2CMandatoryFieldsEnum.ClientType, IsEmptyListId(b2c.B2CCustomerTypeId)},
            {B2CMandatoryFieldsEnum.Country, IsEmptyListId(b2c.CountryId)},
            {B2CMandatoryFieldsEnum.FaxNumber, String.IsNullOrEmpty(b2c.FaxNumber)},
            {B2CMandatoryFieldsEnum.Sex, b2c.Kind = 0},
            {B2CMandatoryFieldsEnum.Heading, IsEmptyListId(b2c.HeadingId)},
            {B2CMandatoryFieldsEnum.Mail, String.IsNullOrEmpty(b2c.EMail)},
            {B2CMandatoryFieldsEnum.MobilNumber, String.IsNullOrEmpty(b2c.MobilePhoneNumber)},
            {B2CMandatoryFieldsEnum.Name, String.IsNullOrEmpty(b2c.LastName)},
            {B2CMandatoryFieldsEnum.Nationality, IsEmptyListId(b2c.NationalityId)},
            {B2CMandatoryFieldsEnum.TelephonNumber, String.IsNullOrEmpty(b2c.PhoneNumber)},
            {B2CMandatoryFieldsEnum.Picture, b2c.Photo Is Nothing},
            {B2CMandatoryFieldsEnum.Surname, String.IsNullOrEmpty(b2c.FirstName)},
            {B2CMandatoryFieldsEnum.Town, String.IsNullOrEmpty(b2c.Town)},
            {B2CMandatoryFieldsEnum.PostCode, String.IsNullOrEmpty(b2c.ZipCode)}}
        For Each field As KeyValuePair(Of B2CMandatoryFieldsEnum, Boolean) In fields
            If field.Value AndAlso IsMandatoryField(field.Key) Then
                Return False
            End If
        Next
        Return True
    End Function

    Private Function IsEmptyListId(ByVal id As String) As Boolean
        Dim code As String = Nothing
        SetValueEmptyIfNone(GetCodeFromId(id).Value, code)
        Return String.IsNullOrEmpty(code)
    End Function

#End Region

    ''' <summary>
    ''' Saves a B2C customer: adds it with a new code or updates it, writes the photo, then brings
    ''' family membership and the head flag in line. Any failing step returns False at once, leaving
    ''' earlier writes in place.
    ''' </summary>
    Public Overrides Function UpdateObject(login As LoginView, baseObject As BaseView) As ValidationView

        ' Verification du login
        If login Is Nothing Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.NullLoginIsNotAllowed))
        End If

        ' Verification de l'objet de base
        If baseObject Is Nothing OrElse String.IsNullOrEmpty(baseObject.Id) Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.NullB2CCustomerIsNotAllowed))
        End If

        ' Verification du type d'objet
        If Not TypeOf baseObject Is B2CCustomerView Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.NotB2CCustomerObject))
        End If

        ' Verification de la connection à la base de données
        If Not MyGClient.IsConnected Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.DatabaseIsDisconnected))
        End If

        ' Objects
        Dim b2cCustomer As B2CCustomerView = CType(baseObject, B2CCustomerView)

        ' Verification du nom du client
        If String.IsNullOrEmpty(Trim(RTrim(b2cCustomer.LastName))) Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.NullB2CCustomerNameIsNotAllowed))
        End If

        ' Verification des champs obligatoires
        If Not CheckMandatoryFields(b2cCustomer) Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.MandatoryFieldsNotFilled))
        End If

        ' Validation view
        Dim validationView As New ValidationView(True, String.Empty)

        ' G Objects
        Dim client As New GClient

        ' Recherche du client
        If MyGClient.FindClient(GetCompanyCodeFromId(b2cCustomer.Id), GetCodeFromId(b2cCustomer.Id), client) Then ' Le client existe

            ' Mise à jour du client
            client = GetGClientFrom(b2cCustomer)

            ' Facultatif
            ' Verification si le client a deja plusieurs cartes: appliquer CardQuantity = 1 pour les client B2C sauf dans le cas ou le client a plus d'un carte
            If client.CardQuantity = GDeclaration.ECardQuantity.one Then

                ' Recherche des cartes du client
                Dim clientShortView As ShortView = CType(B2CCustomerServiceManager.MyInstance, ObjectPadServiceManager).GetShortView(login, b2cCustomer.Id)
                Dim cardViews As CardView() = CardServiceManager.MyInstance.GetCards(login, clientShortView)
                ' No cards found, null or empty, leaves the single-card setting as it is.
                If cardViews IsNot Nothing AndAlso cardViews.Length > 0 Then
                    ' Dans le cas du B2C plusieurs cartes actives est interdit
                    Dim firstActiveCardFound As Boolean = False
                    ' Active means an empty BlockingReasonId. The first active card only sets the
                    ' flag; a second one switches the client to several cards, so one active card
                    ' keeps the single-card setting.
                    For Each cardView In cardViews
                        If String.IsNullOrEmpty(cardView.BlockingReasonId) Then ' Carte active
                            If firstActiveCardFound Then
                                client.CardQuantity = GDeclaration.ECardQuantity.several
                                b2cCustomer.CardsQuantityAllowed = CardQuantityEnum.MoreThanOne

                                ' Validation view
                                If Not String.IsNullOrEmpty(validationView.Message) Then
                                    validationView.Message += vbCrLf
                                End If
                                validationView.Message += Me.FindMessage(LocalizationEnum.CDE_OwnSeveralCards_AllowsSeveralCards)
                                ' Stop at the second active card so the notice is added only once.
                                Exit For
                            End If
                            firstActiveCardFound = True
                        End If
                    Next
                End If
            End If

            ' Writing du client
            If Not client.Update(True) Then 'Writing default properties 
                ' An update failure returns before the photo or family data are touched.
                Return New ValidationView(False, HelperModule.GetExceptionString())
            End If
        Else ' Le client n'existe pas

            ' Mise à jour du client
            client = GetGClientFrom(b2cCustomer)

            ' Mise à jour du companyCode
            client.CompanyCode.Value = GetCompanyCodeFromId(login.CompanyId).Value

            ' Verify ClientCode
            MyGClient.LastClientCode += 1
            ' New code is the cash desk code padded to two digits followed by the counter padded
            ' to seven, e.g. desk 5 and counter 123 give "050000123". The counter is raised before
            ' use, so the code is one past the last one handed out.
            client.Code.Value = String.Format("{0:00}", MyGCRMService.CashDesk.Code.Value) & String.Format("{0:0000000}", MyGClient.LastClientCode)

            ' Writing du client
            If Not client.AddNew(True) Then 'Writing default properties 
                Return New ValidationView(False, HelperModule.GetExceptionString())
            End If

            ' Update object properties
            b2cCustomer.Id = FormatId(client.CompanyCode, client.Code)
            b2cCustomer.InternalReference = client.Code.Value

            ' Objects number update needed 
            Me._totalObjectsNumberUpdateIsNeeded(Me._actualGridType) = True
        End If

        ' Mise à jour de la string representation
        b2cCustomer.StringRepresentation = Me.GetStringRepresentation(b2cCustomer)

        ' Indication de la mise à jour
        Me._dataTableUpdateIsNeeded(Me._actualGridType) = True

        ' Verification de la photo
        If b2cCustomer.Photo IsNot Nothing Then
            ' Création du répertoire
            If Not MyGBasic.MakeDirectory(MyGClient.GClientPhotoPath) Then
                Return New ValidationView(False, HelperModule.GetExceptionString())
            Else
                ' Ecriture de la photo du client
                Dim photoFile As String = System.IO.Path.Combine(MyGClient.GClientPhotoPath, client.Code.Value & ".jpg")
                Try
                    If System.IO.File.Exists(photoFile) Then
                        ' Clear a read-only attribute first, because File.Delete throws on a
                        ' read-only file.
                        System.IO.File.SetAttributes(photoFile, IO.FileAttributes.Normal)
                        System.IO.File.Delete(photoFile)
                    End If
                    ' Copying into a new Bitmap lets the photo be saved as JPEG whatever its
                    ' source format; Using releases the GDI handle before returning.
                    Using newImage As New System.Drawing.Bitmap(b2cCustomer.Photo)
                        newImage.Save(photoFile, Imaging.ImageFormat.Jpeg)
                    End Using
                Catch ex As Exception
                    ' The client record is already written at this point; a photo failure returns
                    ' False but leaves that write in place.
                    Return New ValidationView(False, ex.Message)
                End Try
            End If
        End If

        ' Objects
        Dim familyCurrentView As New GFamily
        Dim memberCurrentView As New GMember
        Dim familyHeadCurrentView As New GMember

        ' Recherche de la famille courante du client
        Dim resultStatus As Boolean = MyGClient.FindFamilyFromClient(client.CompanyCode, client.Code, familyCurrentView)

        ' Recherche de la famille courrante du chef de famille
        If resultStatus Then
            ' Indique que le client appartient à une famille
            If Not MyGClient.FindFamilyChef(familyCurrentView.CompanyCode, familyCurrentView.Code, familyHeadCurrentView) Then
                ' Indique que le client n'a pas de chef de famille
                familyHeadCurrentView = Nothing
            End If

            ' The client may belong to a family without a member row of its own; memberCurrentView
            ' is then Nothing.
            If Not MyGClient.FindMember(familyCurrentView.CompanyCode, familyCurrentView.Code, client.Code, memberCurrentView) Then
                memberCurrentView = Nothing
            End If
        Else
            ' Indique que le client n'appartient à aucune famille
            familyHeadCurrentView = Nothing
            familyCurrentView = Nothing
            memberCurrentView = Nothing
        End If

        ' Objects
        Dim familyWantedView As New GFamily
        Dim familyHeadWantedView As New GMember

        ' Recherche de la famille souhaitée
        resultStatus = MyGClient.FindFamily(GBasic.GGBasic.GetCompanyCodeFromId(b2cCustomer.FamilyId), GBasic.GGBasic.GetCodeFromId(b2cCustomer.FamilyId), familyWantedView)

        ' Recherche du chef de la faille souhaitée
        If resultStatus Then
            ' Indique que le client appartient à une famille
            If Not MyGClient.FindFamilyChef(familyWantedView.CompanyCode, familyWantedView.Code, familyHeadWantedView) Then
                ' Indique que le client n'a pas de chef de famille
                familyHeadWantedView = Nothing
            End If
        Else
            ' Indique que le client n'appartient à aucune famille
            familyWantedView = Nothing
            familyHeadWantedView = Nothing
        End If

        ' Definition du message existant de crush existant de la famille d'origine
        Dim familyDataAlreadySaved As String = Me.FindMessage(LocalizationEnum.FDE_FamilyDataNotSaved)

        ' Ajustement du membre de la famille
        If familyCurrentView Is Nothing AndAlso familyWantedView IsNot Nothing Then 'Si pas de famille actuelle

            ' Un numéro de crush peut etre déjà utilisée
            If familyHeadWantedView Is Nothing AndAlso Not b2cCustomer.FamilyHead Then 'Si pas de crush dans famille que l'on veut rentrer ou que le client n'est pas déclaré comme crush
                ' No head in the wanted family and the client is not marked as head: the client
                ' becomes head and a notice is added.
                b2cCustomer.FamilyHead = True ' Change FamilyHead du B2C à true
                ' Validation view
                If Not String.IsNullOrEmpty(validationView.Message) Then
                    validationView.Message += vbCrLf
                End If
                validationView.Message += Me.FindMessage(LocalizationEnum.FDE_NoHead_B2CBecomesHead)

            ElseIf familyHeadWantedView IsNot Nothing AndAlso FormatId(familyHeadWantedView.CompanyCode, familyHeadWantedView.Client_Code) <> FormatId(client.CompanyCode, client.Code) AndAlso b2cCustomer.FamilyHead Then
                ' Vérifie si la famille que l'on rentre a déja un chef (différent du B2C enrtant) et si oui enlève sont statue "familyHead" du chef
                ' Set FamilyHead of chef to false
                familyHeadWantedView.FamilyChef.Value = False

                If Not familyHeadWantedView.Update(True, Nothing) Then 'Writing default properties 
                    Return New ValidationView(False, HelperModule.GetExceptionString())
                End If
            End If

            ' Objects
            Dim memberWantedView As New GMember

            ' Writing du client dans la famille
            memberWantedView.Client_Code = GetCodeFromId(b2cCustomer.Id)
            memberWantedView.CompanyCode = GetCompanyCodeFromId(b2cCustomer.Id)
            SetValueEmptyIfNone(GetCodeFromId(b2cCustomer.FamilyId), memberWantedView.Family_Code)
            ' The head flag may have been changed above, so this row records the settled value.
            memberWantedView.FamilyChef.Value = CBool(b2cCustomer.FamilyHead)
            SetValueEmptyIfNone(GetCodeFromId(b2cCustomer.FiliationBondId), memberWantedView.FamilyLink_ListCode)

            If Not memberWantedView.AddNew(True) Then
                Return New ValidationView(False, HelperModule.GetExceptionString())
            End If

        ElseIf familyCurrentView IsNot Nothing AndAlso familyWantedView Is Nothing Then 'Si pas de famille 
            ' Cas ou le client n'a pas de famille

            ' Un numéro de crush peut etre déjà utilisée
            If familyHeadCurrentView IsNot Nothing AndAlso FormatId(familyHeadCurrentView.CompanyCode, familyHeadCurrentView.Client_Code) = FormatId(client.CompanyCode, client.Code) Then
                ' Vérifie si le crush de la famille et le B2C rentrant
                Dim restOfFamily As Boolean = False
                Dim nextMemberView As New GMember

                ' Walk the family members and stop at the first one who is not this client; if one
                ' exists, the head still has others to lead.
                If MyGClient.FindFirstMember(familyCurrentView.CompanyCode, familyCurrentView.Code, nextMemberView) Then
                    While Not restOfFamily
                        If FormatId(nextMemberView.CompanyCode, nextMemberView.Client_Code) <> FormatId(client.CompanyCode, client.Code) Then
                            restOfFamily = True 'Indique qu'il reste du monde dans la famille
                            Exit While
                        End If

                        ' Each step reads into a fresh GMember, so the previous member is not
                        ' overwritten.
                        nextMemberView = New GMember
                        If Not MyGClient.FindNextMember(nextMemberView) Then
                            Exit While
                        End If
                    End While
                End If

                ' Refusal: the view is reset to the stored family, head flag and filiation bond so
                ' the caller sees what is still saved. The client record and photo are already
                ' written; only the family change is refused.
                If restOfFamily Then ' S'il reste qlq'un dans la famille
                    ' Si il reste du monde dans la famille meme si le B2C crush ne bougera pas de la famille alors renvoie message d'erreur
                    b2cCustomer.FamilyId = FormatId(familyCurrentView.CompanyCode, familyCurrentView.Code)
                    b2cCustomer.FamilyHead = memberCurrentView.FamilyChef.Value
                    Dim filiationBond As GInfoListItem = GetInfoListItemFromCode(HelperModule.InfoListType.FiliationBond, memberCurrentView.FamilyLink_ListCode)

                    If filiationBond IsNot Nothing Then
                        b2cCustomer.FiliationBondId = FormatId(filiationBond.CompanyCode, filiationBond.Code)
                    Else
                        b2cCustomer.FiliationBondId = Nothing
                    End If

                    ' Retourne une erreur
                    Return New ValidationView(False, familyDataAlreadySaved & vbCrLf & Me.FindMessage(LocalizationEnum.FDE_B2CWasHead_CannotModifyFamily))
                End If
            End If

            ' Reset la famille du client
            If memberCurrentView IsNot Nothing Then
                ' A client leaving every family loses its membership row; a head reaches this only
                ' when no other member remains.
                If Not memberCurrentView.Delete(True) Then 'Writing default properties 
                    Return New ValidationView(False, HelperModule.GetExceptionString())
                End If
            End If
        ElseIf familyCurrentView IsNot Nothing AndAlso familyWantedView IsNot Nothing Then 'Pour toute famueil
            ' Cas ou le client a une famille actuelle et une famille souhaitée

            ' Un numéro de crush peut etre déjà utilisée
            If familyHeadCurrentView IsNot Nothing AndAlso FormatId(familyHeadCurrentView.CompanyCode, familyHeadCurrentView.Client_Code) = FormatId(client.CompanyCode, client.Code) Then
                ' Vérifie si le crush de la famille et le B2C rentrant
                If FormatId(familyCurrentView.CompanyCode, familyCurrentView.Code) = FormatId(familyWantedView.CompanyCode, familyWantedView.Code) Then
                    ' Si le crush du Nouveau client change pas de statue (sketpi de chef de famille)
                    If Not b2cCustomer.FamilyHead Then
                        ' An unchecked head flag is not accepted here; the stored flag is taken
                        ' back and a notice is added.
                        b2cCustomer.FamilyHead = memberCurrentView.FamilyChef.Value ' Reprend le statut de chef de famille du membre actuel
                        ' Validation view
                        If Not String.IsNullOrEmpty(validationView.Message) Then
                            validationView.Message += vbCrLf
                        End If
                        validationView.Message += Me.FindMessage(LocalizationEnum.FDE_NoHead_B2CBecomesHead)
                    End If
                Else
                    ' Vérifie si dans la famille actuelle il reste qqun si oui on envoie un message d'erreur
                    ' Verifier si le crush quitte sa famille avec d'autres membres de la famille presents 
                    Dim restOfFamily As Boolean = False
                    ' Same member scan as above: a head may move to another family only when no
                    ' one else is left in the current one.
                    Dim nextMemberView As New GMember

                    If MyGClient.FindFirstMember(familyCurrentView.CompanyCode, familyCurrentView.Code, nextMemberView) Then
                        While Not restOfFamily
                            If FormatId(nextMemberView.CompanyCode, nextMemberView.Client_Code) <> FormatId(client.CompanyCode, client.Code) Then
                                restOfFamily = True 'Indique qu'il reste du monde dans la famille 
                                Exit While
                            End If
                            nextMemberView = New GMember

                            If Not MyGClient.FindNextMember(nextMemberView) Then
                                Exit While
                            End If
                        End While
                    End If

                    ' Si il reste du monde dans la famille meme si le B2C crush ne bougera pas de la famille alors renvoie message d'erreur
                    If restOfFamily Then
                        b2cCustomer.FamilyId = FormatId(familyCurrentView.CompanyCode, familyCurrentView.Code)
                        b2cCustomer.FamilyHead = memberCurrentView.FamilyChef.Value
                        Dim filiationBond As GInfoListItem = GetInfoListItemFromCode(HelperModule.InfoListType.FiliationBond, memberCurrentView.FamilyLink_ListCode)

                        If filiationBond IsNot Nothing Then
                            b2cCustomer.FiliationBondId = FormatId(filiationBond.CompanyCode, filiationBond.Code)
                        Else
                            b2cCustomer.FiliationBondId = Nothing
                        End If

                        ' Retourne une erreur
                        Return New ValidationView(False, familyDataAlreadySaved & vbCrLf & Me.FindMessage(LocalizationEnum.FDE_B2CWasHead_CannotModifyFamily))
                    End If
                End If
            End If

            ' A family without a head gets this client as head, with a notice, so the wanted
            ' family always ends up with one.
            If familyHeadWantedView Is Nothing AndAlso Not b2cCustomer.FamilyHead Then ' La manière dont on recupere la famille actuelle on suppose que memberCurrentview se trouve toujours donc on ne check pas si crossref ext existe et si on devrait check l'existance de memberWantedView et le supprimer
                ' Un numéro de crush peut etre déjà utilisée
                b2cCustomer.FamilyHead = True ' Change FamilyHead du B2C à true card il doit etre le chef de famille

                ' Validation view
                If Not String.IsNullOrEmpty(validationView.Message) Then
                    validationView.Message += vbCrLf
                End If
                validationView.Message += Me.FindMessage(LocalizationEnum.FDE_NoHead_B2CBecomesHead)
            ElseIf familyHeadWantedView IsNot Nothing AndAlso FormatId(familyHeadWantedView.CompanyCode, familyHeadWantedView.Client_Code) <> FormatId(client.CompanyCode, client.Code) AndAlso b2cCustomer.FamilyHead Then
                ' Change FamilyHead du Crush à false
                familyHeadWantedView.FamilyChef.Value = False

                If Not familyHeadWantedView.Update(True, Nothing) Then 'Writing default properties 
                    Return New ValidationView(False, HelperModule.GetExceptionString())
                End If
            End If

            ' Write des family data du client
            memberCurrentView.Client_Code = GetCodeFromId(b2cCustomer.Id)
            memberCurrentView.CompanyCode = GetCompanyCodeFromId(b2cCustomer.Id)
            SetValueEmptyIfNone(GetCodeFromId(b2cCustomer.FamilyId), memberCurrentView.Family_Code)
            memberCurrentView.FamilyChef.Value = CBool(b2cCustomer.FamilyHead)
            SetValueEmptyIfNone(GetCodeFromId(b2cCustomer.FiliationBondId), memberCurrentView.FamilyLink_ListCode)

            If Not memberCurrentView.Update(True, Nothing) Then 'Writing default properties 
                Return New ValidationView(False, HelperModule.GetExceptionString())
            End If
        End If

        ' Notices such as the card or head-of-family ones come back in a successful result; only a
        ' message-free result is replaced by a plain success.
        If validationView IsNot Nothing AndAlso Not String.IsNullOrEmpty(validationView.Message) Then
            Return validationView
        Else
            Return New ValidationView(True)
        End If
    End Function

    ''' <summary>
    ''' Deletes a B2C customer together with its membership row and photo. A head is refused while
    ''' other members remain. A client not found in the database counts as removed and returns
    ''' success.
    ''' </summary>
    Public Overrides Function RemoveObject(login As LoginView, baseView As BaseView) As ValidationView
        ' Verification du login
        If login Is Nothing Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.NullLoginIsNotAllowed))
        End If

        ' Verification de l'objet de base
        If baseView Is Nothing OrElse String.IsNullOrEmpty(baseView.Id) Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.NullB2CCustomerIsNotAllowed))
        End If

        ' Verification du type d'objet
        If Not TypeOf baseView Is B2CCustomerView Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.NotB2CCustomerObject))
        End If

        ' Verification de la connection à la base de données
        If Not MyGClient.IsConnected Then
            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.DatabaseIsDisconnected))
        End If

        ' Objects
        Dim b2cCustomer As B2CCustomerView = CType(baseView, B2CCustomerView)

        ' G Objects
        Dim client As New GClient

        ' Recherche du client
        If MyGClient.FindClient(GetCompanyCodeFromId(b2cCustomer.Id), GetCodeFromId(b2cCustomer.Id), client) Then ' Le client existe

            ' Mise à jour du client
            client = GetGClientFrom(b2cCustomer)

            'Get cliend Family datas
            Dim memberView As New GMember
            Dim familyView As New GFamily

            ' Remove client from family 
            If MyGClient.FindFamilyFromClient(client.CompanyCode, client.Code, familyView) Then ' In Case The Client Has A Family 

                If MyGClient.FindMember(familyView.CompanyCode, familyView.Code, client.Code, memberView) Then

                    ' Only a head is checked for other members; an ordinary member is removed from
                    ' the family straight away.
                    If memberView.FamilyChef.Value Then ' If The B2C Is A Family chef 

                        Dim restOfFamily As Boolean = False
                        Dim nextMemberView As New GMember

                        If MyGClient.FindFirstMember(familyView.CompanyCode, familyView.Code, nextMemberView) Then
                            While Not restOfFamily
                                If FormatId(nextMemberView.CompanyCode, nextMemberView.Client_Code) <> FormatId(client.CompanyCode, client.Code) Then
                                    restOfFamily = True 'Indique qu'il reste du monde dans la famille
                                    Exit While
                                End If
                                nextMemberView = New GMember

                                If Not MyGClient.FindNextMember(nextMemberView) Then
                                    Exit While
                                End If
                            End While
                        End If

                        ' The refusal comes before anything is deleted, so the client, its
                        ' membership and its photo stay intact.
                        If restOfFamily Then ' Si il reste du monde dans la famille meme si le B2C crush ne bougera pas de la famille alors renvoie message d'erreur
                            Return New ValidationView(False, Me.FindMessage(LocalizationEnum.FDE_B2CWasHead_CannotDeleteB2CCustomer))
                        End If
                    End If

                    ' The membership row goes before the client row.
                    memberView.Delete(True)
                End If
            End If

            ' Supression de la photo du client
            Dim photoFile As String
            If client.IsPhotoExist() Then
                photoFile = System.IO.Path.Combine(MyGClient.GClientPhotoPath, client.Code.Value & ".jpg")
                ' Suppression du fichier de la photo
                System.IO.File.SetAttributes(photoFile, IO.FileAttributes.Normal)
                System.IO.File.Delete(photoFile)
            End If

            ' Suppression du client
            If Not client.Delete(True) Then 'Writing default properties 
                Return New ValidationView(False, HelperModule.GetExceptionString())
            Else
                ' Indication de la mise à jour
                Me._dataTableUpdateIsNeeded(Me._actualGridType) = True
                Me._totalObjectsNumberUpdateIsNeeded(Me._actualGridType) = True
            End If
        End If

        Return New ValidationView(True)
    End Function

End Class

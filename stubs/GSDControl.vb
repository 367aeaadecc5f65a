' Stand-in for the access-control server (GSDControl): permissions and rides come from the store's tables
' AccessPermission and Ride; blocking and unblocking record the data carrier's state in table DataCarrier.
Imports GBasic

Namespace GSDControl

  Public Class GAccessControl
    Private Shared ReadOnly _current As New GAccessControl

    ''' <summary>The access control in use; never Nothing.</summary>
    Public Shared ReadOnly Property CurrentAccessControl As GAccessControl
      Get
        Return _current
      End Get
    End Property

    ''' <summary>The permissions stored for the card.</summary>
    Public Function GetPermissions(companyCode As String, cardSerialNumber As String) As PermissionResponseView
      Dim result As New PermissionResponseView
      For Each r As DataRow In GStore.Query("SELECT * FROM AccessPermission WHERE CompanyCode=@p0 AND CardSerialNumber=@p1 ORDER BY Id", companyCode, cardSerialNumber).Rows
        result.Permissions.Add(New PermissionView With {
          .Id = GStore.Text(r, "Id"),
          .AccessControlPermId = GStore.Text(r, "AccessControlPermId"),
          .TicketCompanyCode = GStore.Text(r, "TicketCompanyCode"),
          .TicketCode = GStore.Text(r, "TicketCode"),
          .TicketUsage = If(r.IsNull("TicketUsage"), 0, CInt(r("TicketUsage")))})
      Next
      Return result
    End Function

    ''' <summary>
    ''' The rides of the filter's card (and permission, when set) between the two dates, oldest first. A null end date
    ''' leaves the end open.
    ''' </summary>
    Public Function GetRideHistory(companyId As String, fromDate As Date, toDate As Date, filter As GRideFilter, flag As Boolean) As GCollectionGRideView
      Dim result As New GCollectionGRideView
      Dim permissionId As String = If(String.IsNullOrEmpty(filter.PermissionId), Nothing, filter.PermissionId)
      For Each r As DataRow In GStore.Query("SELECT * FROM Ride WHERE CardSerialNumber=@p0 AND (@p1 IS NULL OR PermissionId=@p1) ORDER BY RideDate, Id",
                                            filter.CardSerialNumber, permissionId).Rows
        Dim rideDate As Date = GStore.DateOf(r, "RideDate")
        If rideDate < fromDate OrElse (Not New GBDate(toDate).DateIsNull() AndAlso rideDate > toDate) Then
          Continue For
        End If
        result.Add(New GRideView With {
          .Location = GStore.Text(r, "Location"),
          .RideDate = rideDate,
          .Operation = GStore.Text(r, "Operation"),
          .DebitCredit = GStore.Text(r, "DebitCredit"),
          .Remaining = GStore.Text(r, "Remaining"),
          .ErrorStatus = GStore.Text(r, "ErrorStatus")})
      Next
      Return result
    End Function

    Public Function BlockDataCarrier(companyCode As String, dataCarrier As DataCarrierIdView, blockFrom As Date, blockTo As Date, reason As String) As ValidationView
      Return Record(companyCode, dataCarrier, True, blockFrom, blockTo, reason)
    End Function

    Public Function UnblockDataCarrier(companyCode As String, dataCarrier As DataCarrierIdView) As ValidationView
      Return Record(companyCode, dataCarrier, False, Nothing, Nothing, Nothing)
    End Function

    Private Function Record(companyCode As String, dataCarrier As DataCarrierIdView, blocked As Boolean, blockFrom As Object, blockTo As Object, reason As String) As ValidationView
      Try
        GStore.Execute("DELETE FROM DataCarrier WHERE CompanyCode=@p0 AND SerialNumber=@p1", companyCode, dataCarrier.SerialNumber)
        GStore.Execute("INSERT INTO DataCarrier (CompanyCode, SerialNumber, Blocked, BlockFrom, BlockTo, Reason) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                       companyCode, dataCarrier.SerialNumber, blocked, blockFrom, blockTo, reason)
        Return New ValidationView(True, String.Empty)
      Catch ex As Exception
        Return New ValidationView(False, ex.Message)
      End Try
    End Function
  End Class

  Public Class PermissionResponseView
    Public Property Permissions As New List(Of PermissionView)
  End Class

  Public Class PermissionView
    Public Property Id As String
    Public Property AccessControlPermId As String
    Public Property TicketCompanyCode As String
    Public Property TicketCode As String
    Public Property TicketUsage As Integer
  End Class

  Public Class GRideFilter
    Public Property CardSerialNumber As String
    Public Property PermissionId As String
    Public Property PermissionSerialNumber As String
    Public Property TicketCompanyCode As String
    Public Property TicketCode As String
    Public Property Usage As Integer
  End Class

  Public Class GRideView
    Public Property Location As String
    Public Property RideDate As Date
    Public Property Operation As String
    Public Property DebitCredit As String
    Public Property Remaining As String
    Public Property ErrorStatus As String
  End Class

  Public Class GCollectionGRideView
    Inherits List(Of GRideView)
  End Class

  Public Class DataCarrierIdView
    Public ReadOnly Property SerialNumber As String

    Public Sub New(serialNumber As String)
      Me.SerialNumber = serialNumber
    End Sub

    ''' <summary>Any non-empty card number is a data carrier id.</summary>
    Public Shared Function TryParse(s As String, ByRef result As DataCarrierIdView) As Boolean
      If String.IsNullOrEmpty(s) Then
        result = Nothing
        Return False
      End If
      result = New DataCarrierIdView(s)
      Return True
    End Function
  End Class

  Public Class ValidationView
    Public ReadOnly Property Value As Boolean
    Public ReadOnly Property ErrorMessage As String

    Public Sub New(value As Boolean, errorMessage As String)
      Me.Value = value
      Me.ErrorMessage = errorMessage
    End Sub
  End Class

End Namespace

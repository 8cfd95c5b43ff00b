' Works out which requested permission pairs a role holds. Each PermissionRequest becomes a
' PermissionResult in the same order, starting disabled. One database query fetches the role's
' candidate rows. Results whose permission ID and type ID both equal a fetched row's values are
' then set to enabled.
Option Explicit On

Imports System.Collections.ObjectModel
Imports System.Text

Public Class Logic_UserPermissions
    ''' <summary>
    ''' Applied to every data context fn_UP_Load creates, so it must be set through the constructor
    ''' before any lookup.
    ''' </summary>
    Protected mstrConnectionString As String 'The connection string for the Database

    Public Sub New(pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
    End Sub

    ''' <summary>
    ''' Returns one result per request, in request order, including duplicates. An empty request
    ''' list gives an empty result, and a non-numeric role ID makes CDbl throw.
    ''' </summary>
    Public Function fn_UP_Load(pstrRoleID As String, pcolPermissionRequests As ObservableCollection(Of PermissionRequest)) As ObservableCollection(Of PermissionResult)
        Dim colPermissionResults As New ObservableCollection(Of PermissionResult)
        ' Sized Count - 1 so each array holds exactly one slot per request; with zero requests VB
        ' creates empty arrays.
        Dim strPermissionsIDs(pcolPermissionRequests.Count - 1) As String
        Dim strPermissionsTypesIDs(pcolPermissionRequests.Count - 1) As String

        Dim intIndex As Integer = 0
        For Each PermissionRequest In pcolPermissionRequests
            Dim objPermissionResult = New PermissionResult()

            objPermissionResult.PermissionID = PermissionRequest.PermissionID
            objPermissionResult.PermissionTypeID = PermissionRequest.PermissionTypeID
            ' Defaults to False so any pair with no matching role row stays denied.
            objPermissionResult.Enabled = False

            colPermissionResults.Add(objPermissionResult)

            strPermissionsIDs(intIndex) = PermissionRequest.PermissionID
            strPermissionsTypesIDs(intIndex) = PermissionRequest.PermissionTypeID

            intIndex = intIndex + 1
        Next

        Dim dcRolePermissions As New RolePermissions_DCDataContext()
        dcRolePermissions.Connection.ConnectionString = mstrConnectionString

        ' IDs and type IDs are filtered independently. With requests (5,1) and (7,2), a row (5,2)
        ' passes this filter because 5 and 2 each appear, and the pair matching below leaves both
        ' results disabled.
        Dim queryRolePermissions = From RolePermissions In dcRolePermissions.tblRolePermission_Alls _
            Where RolePermissions.lRolesID = CDbl(pstrRoleID) And strPermissionsIDs.Contains(CStr(RolePermissions.lPermissionsID)) And strPermissionsTypesIDs.Contains(CStr(RolePermissions.lPermissionTypeID)) _
            Select RolePermissions

        ' With no rows, the defaulted results are returned unchanged.
        If queryRolePermissions.Count > 0 Then
            Dim colRolePermissions As New ObservableCollection(Of tblRolePermission_All)(queryRolePermissions)
            For Each RolePermission In colRolePermissions
                ' Every request matching the pair is marked, duplicate requests included.
                For Each objPermissionResult In colPermissionResults.ToList().Where(Function(i) (i.PermissionID = RolePermission.lPermissionsID) AndAlso (i.PermissionTypeID = RolePermission.lPermissionTypeID))
                    objPermissionResult.Enabled = True
                Next
            Next
        End If

        Return colPermissionResults
    End Function
End Class

''' <summary>
''' Output for one requested pair; Enabled is set only by fn_UP_Load's matching.
''' </summary>
Public Class PermissionResult
    Private intPermissionTypeID As Integer
    Private intPermissionID As Integer
    Private boolEnabled As Boolean

    Public Property PermissionTypeID() As Integer
        Get
            Return intPermissionTypeID
        End Get
        Set(value As Integer)
            intPermissionTypeID = value
        End Set
    End Property

    Public Property PermissionID() As Integer
        Get
            Return intPermissionID
        End Get
        Set(value As Integer)
            intPermissionID = value
        End Set
    End Property

    Public Property Enabled() As Boolean
        Get
            Return boolEnabled
        End Get
        Set(value As Boolean)
            boolEnabled = value
        End Set
    End Property
End Class

''' <summary>
''' Input pair whose PermissionID and PermissionTypeID are copied into the matching
''' PermissionResult.
''' </summary>
Public Class PermissionRequest
    Private intPermissionTypeID As Integer
    Private intPermissionID As Integer

    Public Property PermissionTypeID() As Integer
        Get
            Return intPermissionTypeID
        End Get
        Set(value As Integer)
            intPermissionTypeID = value
        End Set
    End Property

    Public Property PermissionID() As Integer
        Get
            Return intPermissionID
        End Get
        Set(value As Integer)
            intPermissionID = value
        End Set
    End Property
End Class

' Authenticates a guest from an assignment identity and the last six characters of a VIN. The
' assignment must match exactly once, and one of its assets must have a VIN ending in those
' characters. The assignment's lOCID must then match exactly one enabled user of type 23. The
' outcome code and that user's login, user, company and location IDs are returned in a
' Result_fn_Auth_AuthenticateGuest.
Imports System.Data.SqlClient
Imports Common.Enums_SoltaZo
Public Class Login_AuthenticationGuest
    Inherits Logic_Authentication
    Private AssetDC As New Asset_DCDataContext(mstrConnectionString)
    Private AssignmentDC As New Assignment_DCDataContext(mstrConnectionString)
    Public Sub New(pstrConnectionString As String)
        mstrConnectionString = pstrConnectionString
        Initialize()
    End Sub


    ''' <summary>
    ''' Returns code 0 with the user's details on success. It returns 8 when the user lookup does
    ''' not find exactly one user, and 1 for any other failure, with the IDs left at 0 and the login
    ''' empty.
    ''' </summary>
    Protected Function fn_Auth_AuthenticateGuest(ByVal pstrBrivaNoID As String, ByVal pstrLast6VIN As String) As Result_fn_Auth_AuthenticateGuest
        Dim objResults As New Result_fn_Auth_AuthenticateGuest
        Dim iEnumResults As Integer = 1
        Dim strLoginID As String = ""
        Dim intUsersID As Integer = 0
        Dim intCompanyID As Integer = 0
        Dim intLocationID As Integer = 0

        ' The data contexts are initialized before the constructor body sets mstrConnectionString,
        ' so their connection strings are reassigned here before any query runs.
        AssignmentDC.Connection.ConnectionString = mstrConnectionString
        AssetDC.Connection.ConnectionString = mstrConnectionString
        UsersDC.Connection.ConnectionString = mstrConnectionString

        'Confirm Assignment from lAssignmentIdentity
        Dim intAssignmentID As Integer = 0
        ' A non-numeric ID makes this False, so the query below returns no rows and the result is
        ' code 1.
        Dim bAssignmentIDValid As Boolean = pstrBrivaNoID Is Nothing OrElse Integer.TryParse(pstrBrivaNoID, intAssignmentID)
        Dim lstAssignments = (From Assignment In AssignmentDC.tblAssignment_Alls Where bAssignmentIDValid AndAlso Assignment.lAssignmentIdentity = intAssignmentID Select Assignment).ToList
        ' No assignment or more than one, or a VIN value that is missing or not six characters
        ' long, ends in code 1.
        If lstAssignments.Count = 1 AndAlso pstrLast6VIN IsNot Nothing AndAlso pstrLast6VIN.Length = 6 Then
            With lstAssignments.Item(0)
                'See if AssetID is in Assignment
                Dim lstAsset = (From Asset In AssetDC.tblAsset_Alls Where Asset.sAssignmentID = .sAssignmentID _
                                And Asset.szVIN.EndsWith(pstrLast6VIN) = True Select Asset).ToList
                ' Matching is a suffix test, so "123456" matches any asset of the assignment whose
                ' VIN ends in 123456. Several matching assets still count as a success.
                If lstAsset.Count > 0 Then

                    Dim lstUsers = (From Users In UsersDC.tblUsers_Alls Where Users.lCompanyID = .lOCID _
                                    And Users.lUserTypeID = 23 And Users.bytUserDisabled <> 1 Select Users).ToList
                    ' Both zero and several matching users give code 8.
                    If lstUsers.Count = 1 Then
                        '****All is OK, lets return the UsersID ******
                        iEnumResults = 0
                        strLoginID = lstUsers(0).szLoginID
                        intUsersID = lstUsers(0).lUsersID
                        intCompanyID = lstUsers(0).lCompanyID
                        intLocationID = lstUsers(0).lCompanyLocationID
                    Else
                        iEnumResults = 8
                    End If
                Else
                    iEnumResults = 1
                End If
            End With
        Else
            iEnumResults = 1
        End If

        objResults.enum_AuthenticationResult = iEnumResults
        objResults.strLoginID = strLoginID
        objResults.UsersID = intUsersID
        objResults.CompanyID = intCompanyID
        objResults.LocationID = intLocationID

        Return objResults
    End Function
End Class
Public Class Result_fn_Auth_AuthenticateGuest
    Public enum_AuthenticationResult As AuthenticateResult
    Public strLoginID As String
    Public UsersID As Integer
    Public CompanyID As Integer
    Public LocationID As Integer
End Class

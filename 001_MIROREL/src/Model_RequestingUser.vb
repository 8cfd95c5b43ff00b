' Describes the user behind a request: company and company location IDs, login, user ID, user type
' and company type IDs, and a list of role IDs. The class has no serialization attributes. Each
' property is a direct pass-through with no checks.
Imports System.ServiceModel

Public Class Model_RequestingUser

    ''' <summary>
    ''' Each integer ID reads 0 when unset, which cannot be told apart from a real ID of 0.
    ''' </summary>
    Private intCompanyID As Integer
    Public Property CompanyID() As Integer
        Get
            Return Me.intCompanyID
        End Get
        Set(ByVal value As Integer)
            Me.intCompanyID = value
        End Set
    End Property

    Private intCompanyLocationID As Integer
    Public Property CompanyLocationID() As Integer
        Get
            Return intCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            intCompanyLocationID = value
        End Set
    End Property

    Private strLoginID As String
    Public Property LoginID() As String
        Get
            Return strLoginID
        End Get
        Set(ByVal value As String)
            strLoginID = value
        End Set
    End Property

    Private intUsersID As Integer
    Public Property UsersID() As Integer
        Get
            Return intUsersID
        End Get
        Set(ByVal value As Integer)
            intUsersID = value
        End Set
    End Property

    Private intUsersTypeID As Integer
    Public Property UsersTypeID() As Integer
        Get
            Return intUsersTypeID
        End Get
        Set(ByVal value As Integer)
            intUsersTypeID = value
        End Set
    End Property

    Private intCompanyTypeID As Integer
    Public Property CompanyTypeID() As Integer
        Get
            Return intCompanyTypeID
        End Get
        Set(ByVal value As Integer)
            intCompanyTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' Under New the role list starts empty rather than Nothing, so callers can add or loop without
    ''' a null test. The getter returns the stored list itself, so changes made through it change
    ''' this user's roles. Assigning Nothing through the setter leaves Nothing in place of the list.
    ''' </summary>
    Private intListUsersRoles As New List(Of Integer)
    Public Property UsersRoles() As List(Of Integer)
        Get
            Return intListUsersRoles
        End Get
        Set(ByVal value As List(Of Integer))
            intListUsersRoles = value
        End Set
    End Property

End Class

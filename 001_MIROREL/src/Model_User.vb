' Holds user data in three shapes: a user summary, a fuller user record, and a phone entry. The
' first two are data contracts, so DataContractSerializer writes only their DataMember properties
' and, when reading, goes through their setters. In both, EmailAddress keeps its value in a
' private field, and the setter turns an empty string into Nothing.
Imports System.Runtime.Serialization

<DataContract()>
Public Class Model_User
    ''' <summary>
    ''' This field has no DataMember attribute, so its value is serialized only through the
    ''' EmailAddress property.
    ''' </summary>
    Private strEmailAddress As String

    <DataMember()> Public Property UsersID As Integer
    <DataMember()> Public Property CompanyID As Integer
    <DataMember()> Public Property LocationID As Integer
    <DataMember()> Public Property UserTypeID As Integer
    <DataMember()> Public Property UserDisabled As Boolean
    <DataMember()> Public Property ResetDisabled As Boolean
    <DataMember()> Public Property LoginDisabled As Boolean
    <DataMember()> Public Property PasswordMustChangeAtLogin As Boolean
    <DataMember()> Public Property LoginID As String
    <DataMember()> Public Property FullName As String
    <DataMember()> Public Property LastName As String
    <DataMember()> Public Property EmailAddress As String
        Get
            Return strEmailAddress
        End Get
        Set(value As String)
            ' Both Nothing and "" are stored as Nothing, so the getter never returns an empty
            ' string. Only length zero is treated as empty: " " has length 1 and is kept.
            If value Is Nothing Then
                strEmailAddress = Nothing
            ElseIf value.ToString().Length = 0 Then
                strEmailAddress = Nothing
            Else
                strEmailAddress = value
            End If
        End Set
    End Property
    <DataMember()> Public Property CompanyName As String
    <DataMember()> Public Property LocationName As String
    <DataMember()> Public Property szDisplay As String

End Class

<DataContract()>
Public Class Model_UserInfo
    ''' <summary>
    ''' This is a separate field with the same role as the one in Model_User.
    ''' </summary>
    Private strEmailAddress As String

    <DataMember()> Public Property UserTypeID As Integer
    <DataMember()> Public Property PasswordMustChangeAtLogin As Boolean
    <DataMember()> Public Property LocationID As Integer
    <DataMember()> Public Property LoginID As String
    <DataMember()> Public Property Password As String
    <DataMember()> Public Property UserStatus As String
    <DataMember()> Public Property FirstName As String
    <DataMember()> Public Property MiddleName As String
    <DataMember()> Public Property LastName As String
    <DataMember()> Public Property DOB As String
    <DataMember()> Public Property SSN As String
    <DataMember()> Public Property PasswordDuration As Short
    <DataMember()> Public Property EmailAddress As String
        Get
            Return strEmailAddress
        End Get
        Set(value As String)
            ' This setter works the same way as the one in Model_User, so a deserialized "" also
            ' comes back as Nothing.
            If value Is Nothing Then
                strEmailAddress = Nothing
            ElseIf value.ToString().Length = 0 Then
                strEmailAddress = Nothing
            Else
                strEmailAddress = value
            End If
        End Set
    End Property
    <DataMember()> Public Property DisableAutoEmail As Boolean
    <DataMember()> Public Property CarsCertificate As String

End Class

''' <summary>
''' The properties carry DataMember, but the class itself has no DataContract attribute. An
''' Extension that is never set reads 0.
''' </summary>
Public Class Model_UserPhone

    <DataMember()> Public Property PhoneType() As Integer
    <DataMember()> Public Property PhoneTpeName() As String
    <DataMember()> Public Property PhoneNumber() As String
    <DataMember()> Public Property Extension() As Integer

End Class

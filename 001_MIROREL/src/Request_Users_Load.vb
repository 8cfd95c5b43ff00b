' Holds company and location IDs, a last name and a disabled flag.
Imports System.Runtime.Serialization
Public Class Request_Users_Load
    <DataMember()> Public Property AuthenticationToken As String
    <DataMember()> Public Property CompanyID As Integer
    <DataMember()> Public Property LocationID As Integer

    ''' <summary>
    ''' The field stays Nothing until the setter runs, so a LastName that is never assigned reads
    ''' back as Nothing.
    ''' </summary>
    Private _LastName As String
    <DataMember()> Public Property LastName As String
        Get
            Return _LastName
        End Get
        Set(value As String)
            _LastName = value
            ' Assigning Nothing stores String.Empty, so after any set the getter returns a
            ' non-null string.
            If _LastName Is Nothing Then _LastName = String.Empty
        End Set
    End Property

    <DataMember()> Public Property Disabled As Boolean
End Class

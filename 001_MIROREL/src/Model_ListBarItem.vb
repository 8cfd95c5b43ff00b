' Describes one entry of a list bar: its own ID, a ListBarGroupID matching the ID of a
' Model_ListBarGroup, display text, a key and a target URL. The group link is a plain integer, and
' nothing here checks that such a group exists. The class has no DataContract attribute, and
' DataMember selects members only on a class that carries one.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Public Class Model_ListBarItem

    ''' <summary>
    ''' All five fields start at 0 or an empty string, so a newly built item returns no Nothing
    ''' until a caller assigns one.
    ''' </summary>
    Private intListBarItemID As Integer = 0
    Private intListBarGroupID As Integer = 0
    Private strText As String = ""
    Private strKey As String = ""
    Private strTargetURL As String = ""
    <DataMember()> _
    Public Property ListBarItemID() As Integer
        Get
            Return intListBarItemID
        End Get
        Set(ByVal value As Integer)
            intListBarItemID = value
        End Set
    End Property

    <DataMember()> _
    Public Property ListBarGroupID() As Integer
        Get
            Return intListBarGroupID
        End Get
        Set(ByVal value As Integer)
            intListBarGroupID = value
        End Set
    End Property

    <DataMember()> _
    Public Property Text() As String
        Get
            Return strText
        End Get
        Set(ByVal value As String)
            strText = value
        End Set
    End Property

    <DataMember()> _
    Public Property Key() As String
        Get
            Return strKey
        End Get
        Set(ByVal value As String)
            strKey = value
        End Set
    End Property

    <DataMember()> _
    Public Property TargetURL() As String
        Get
            Return strTargetURL
        End Get
        Set(ByVal value As String)
            strTargetURL = value
        End Set
    End Property

End Class

' Describes one group of a list bar as a data contract with a numeric ID, display text, a key and
' a URL, all four marked DataMember. Text and Key start as empty strings when the object is built
' with New, while URL starts as Nothing.
Imports System.ServiceModel
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Model_ListBarGroup

    Private intListBarGroupID As Integer
    <DataMember()> _
    Public Property ListBarGroupID() As Integer
        Get
            Return intListBarGroupID
        End Get
        Set(ByVal value As Integer)
            intListBarGroupID = value
        End Set
    End Property

    ''' <summary>
    ''' The String.Empty initializers run only under New. A DataContractSerializer creates instances
    ''' without running field initializers, so a member missing from the message is left as Nothing.
    ''' </summary>
    Private strText As String = String.Empty
    <DataMember()> _
    Public Property Text() As String
        Get
            Return strText
        End Get
        Set(ByVal value As String)
            strText = value
        End Set
    End Property

    Private strKey As String = String.Empty
    <DataMember()> _
    Public Property Key() As String
        Get
            Return strKey
        End Get
        Set(ByVal value As String)
            strKey = value
        End Set
    End Property

    Private strURL As String
    <DataMember()> _
    Public Property URL() As String
        Get
            Return strURL
        End Get
        Set(ByVal value As String)
            strURL = value
        End Set
    End Property

End Class

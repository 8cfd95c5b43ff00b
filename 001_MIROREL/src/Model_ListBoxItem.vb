' Represents one selectable list box entry as a data contract holding an ID, a name and a
' selection flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Model_ListBoxItem

#Region "Custom Properties"

    ''' <summary>
    ''' Assigning Nothing to an Integer gives 0, and assigning it to the Boolean below gives False.
    ''' </summary>
    Private _ItemID As Integer = Nothing
    <DataMember()> _
    Public Property ItemID() As Integer
        Get
            Return _ItemID
        End Get
        Set(ByVal value As Integer)
            _ItemID = value
        End Set
    End Property

    Private _ItemName As String = ""
    <DataMember()> _
    Public Property ItemName() As String
        Get
            Return _ItemName
        End Get
        Set(ByVal value As String)
            ' A Nothing value is ignored and the previous name kept: after setting "A" and then
            ' Nothing, ItemName still returns "A".
            If Not IsNothing(value) Then
                _ItemName = value
            End If
        End Set
    End Property

    Private _IsSelected As Boolean = Nothing
    <DataMember()> _
    Public Property IsSelected() As Boolean
        Get
            Return _IsSelected
        End Get
        Set(ByVal value As Boolean)
            _IsSelected = value
        End Set
    End Property

#End Region

End Class

' Carries two role lists together as one result object: the valid roles that can be chosen and the
' role permissions already in place.
Imports System.Collections.ObjectModel
Imports System.Runtime.Serialization

Public Class Result_Roles_Collections

    ''' <summary>
    ''' Stays Nothing until a caller assigns it, because no constructor creates the collection.
    ''' </summary>
    Private objCol_Roles_Available As ObservableCollection(Of tblValidRCRole_List)
    <DataMember()> _
    Public Property Col_Roles_Available() As ObservableCollection(Of tblValidRCRole_List)
        Get
            Return Me.objCol_Roles_Available
        End Get
        Set(value As ObservableCollection(Of tblValidRCRole_List))
            ' Keeps the caller's reference as given, so later edits to that collection show
            ' through this property.
            Me.objCol_Roles_Available = value
        End Set
    End Property

    Private objCol_Roles_Existing As ObservableCollection(Of ViewRCRolePermission_All)
    <DataMember()> _
    Public Property Col_Roles_Existing() As ObservableCollection(Of ViewRCRolePermission_All)
        Get
            Return Me.objCol_Roles_Existing
        End Get
        Set(value As ObservableCollection(Of ViewRCRolePermission_All))
            Me.objCol_Roles_Existing = value
        End Set
    End Property

End Class

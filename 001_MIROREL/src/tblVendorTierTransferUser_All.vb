Imports System.ComponentModel
Imports System.Data.Linq.Mapping

''' <summary>
''' No code reads a column through this class, so none is mapped.
''' </summary>
<Table(Name:="dbo.tblVendorTierTransferUser")>
Public Class tblVendorTierTransferUser_All
End Class

''' <summary>
''' The users set up as tier transfer partners.
''' </summary>
<Table(Name:="dbo.tblVendorTierTransferUser")>
Public Class tblVendorTierTransferUser_User
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' This is one shared args object with an empty name, reused for every PropertyChanging raise.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lToUsersID As Integer

    ''' <summary>
    ''' This is not marked IsPrimaryKey, and no other member is. The context can read these rows but
    ''' keeps no identity for them and cannot submit changes to them.
    ''' </summary>
    <Column(Storage:="_lToUsersID", DbType:="Int NOT NULL")>
    Public Property lToUsersID() As Integer
        Get
            Return Me._lToUsersID
        End Get
        Set(value As Integer)
            If ((Me._lToUsersID = value) = False) Then
                ' This is raised before the write so a listener can keep the old user ID, and the
                ' PropertyChanged after it carries the name lToUsersID.
                Me.SendPropertyChanging()
                Me._lToUsersID = value
                Me.SendPropertyChanged("lToUsersID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' This is Nothing until a handler is attached, so an unwatched object raises nothing.
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Each raise allocates new args holding the property name.
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

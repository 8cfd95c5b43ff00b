Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.tblRolesPermissionsDefault.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class RolesPermissionsDefault_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' As in the other contexts, the attribute mapping is built once for this type and reused by
    ''' every instance.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' There is no parameterless constructor, so the caller always supplies the connection string
    ''' or an open connection.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Rows are read by querying this table. The SQL runs when the query is enumerated.
    ''' </summary>
    Public ReadOnly Property tblRolesPermissionsDefault_Alls() As Table(Of tblRolesPermissionsDefault_All)
        Get
            Return Me.GetTable(Of tblRolesPermissionsDefault_All)
        End Get
    End Property
End Class

''' <summary>
''' The permissions a new role gets by user type. The column names keep the callers' spelling
''' (lPermisionsID, lPermisionTypeID).
''' No key is mapped, so the rows are read only.
''' </summary>
<Table(Name:="dbo.tblRolesPermissionsDefault")>
Public Class tblRolesPermissionsDefault_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' The same shared argument object is used for every PropertyChanging raise. Its empty name
    ''' tells listeners only that the row is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lUserTypeID As Integer

    Private _lPermisionsID As Integer

    Private _lPermisionTypeID As Integer

    ''' <summary>
    ''' A NOT NULL Int is mapped to a plain Integer, so this value is never Nothing. A new object
    ''' reads 0 until it is set.
    ''' </summary>
    <Column(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set(value As Integer)
            If ((Me._lUserTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserTypeID = value
                Me.SendPropertyChanged("lUserTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The Column attribute gives no Name, so the property name is used as the column name.
    ''' Renaming the property to another spelling would make queries look for a column by that new
    ''' name.
    ''' </summary>
    <Column(Storage:="_lPermisionsID", DbType:="Int NOT NULL")>
    Public Property lPermisionsID() As Integer
        Get
            Return Me._lPermisionsID
        End Get
        Set(value As Integer)
            ' Assigning the same value skips both events.
            If ((Me._lPermisionsID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lPermisionsID = value
                Me.SendPropertyChanged("lPermisionsID")
            End If
        End Set
    End Property

    <Column(Storage:="_lPermisionTypeID", DbType:="Int NOT NULL")>
    Public Property lPermisionTypeID() As Integer
        Get
            Return Me._lPermisionTypeID
        End Get
        Set(value As Integer)
            If ((Me._lPermisionTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lPermisionTypeID = value
                Me.SendPropertyChanged("lPermisionTypeID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before each stored value changes, so a tracking context can keep the earlier values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

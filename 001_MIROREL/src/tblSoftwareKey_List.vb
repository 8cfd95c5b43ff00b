' Maps one row of dbo.tblSoftwareKey for LINQ to SQL: a database-generated integer key, a type id
' and a key string of up to 200 characters. Each setter compares the new value with the stored one
' and acts only if it differs. It then raises PropertyChanging, writes the field and raises
' PropertyChanged with the property name. A tracking DataContext can therefore record original
' values before an edit.
Imports System.Data.SqlClient
Imports System.Web
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.tblSoftwareKey")>  _
Public Class tblSoftwareKey_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' A single shared args object with an empty property name is reused for every changing
    ''' notification, since listeners are not told which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    Private _lSoftwareKeyID As Integer
    Private _lSoftwareKeyTypeID As Integer
    Private _szKey As String
    Public Sub New()
        MyBase.New
    End Sub
    ''' <summary>
    ''' IsDbGenerated plus AutoSync.OnInsert means the database assigns this identity value and it
    ''' is copied back into the field after an insert.
    ''' </summary>
    <Column(Storage:="_lSoftwareKeyID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lSoftwareKeyID() As Integer
        Get
            Return Me._lSoftwareKeyID
        End Get
        Set
            ' Assigning the current value again raises no events, so that assignment alone does
            ' not mark the row as changed.
            If ((Me._lSoftwareKeyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lSoftwareKeyID = value
                Me.SendPropertyChanged("lSoftwareKeyID")
            End If
        End Set
    End Property
    <Column(Storage:="_lSoftwareKeyTypeID", DbType:="Int NOT NULL")>  _
    Public Property lSoftwareKeyTypeID() As Integer
        Get
            Return Me._lSoftwareKeyTypeID
        End Get
        Set
            If ((Me._lSoftwareKeyTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lSoftwareKeyTypeID = value
                Me.SendPropertyChanged("lSoftwareKeyTypeID")
            End If
        End Set
    End Property
    <Column(Storage:="_szKey", DbType:="VarChar(200) NOT NULL", CanBeNull:=false)>  _
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set
            ' The shared String.Equals handles Nothing on either side and compares ordinally and
            ' case-sensitively, so changing "abc" to "ABC" does raise both events.
            If (String.Equals(Me._szKey, value) = false) Then
                Me.SendPropertyChanging
                Me._szKey = value
                Me.SendPropertyChanged("szKey")
            End If
        End Set
    End Property
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' This is called before the field is written, so handlers still see the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

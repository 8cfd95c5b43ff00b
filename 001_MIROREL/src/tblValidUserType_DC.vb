' Maps the valid user type table for LINQ to SQL through two row classes. One holds every column,
' including the audit and sync fields, and the other only the key, name and sequence. Both use the
' same setter pattern: when the value differs they raise PropertyChanging, write the field, then
' raise PropertyChanged with the property name, which feeds the change tracking of the context
' that loads them. Querying through the narrow class selects only its three columns.
#Region " Imports "

Imports System.Data.Linq.Mapping
Imports System.Security.Cryptography
Imports System.Web
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports Common.BaseClasses

#End Region

<Table(Name:="dbo.tblValidUserType")> _
Partial Public Class tblValidUserType_All

    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging
    ''' notification of this class, so handlers learn that the row changes but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lUserTypeID As Integer
    Private _szUserTypeName As String
    Private _iSequence As Short

    Private _dtLastSyncDate As Global.System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As Global.System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
    Private _iConcurrencyID As Global.System.Nullable(Of Short)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        OnCreated()
    End Sub

    ''' <summary>
    ''' Primary key supplied by the caller, not generated by the database: a new row needs a unique
    ''' value set here before insert, otherwise the default 0 is sent as is.
    ''' </summary>
    <Column(Storage:="_lUserTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current value raises nothing, so the row is not marked modified; the
            ' changing event precedes the write so listeners still see the old value.
            If ((Me._lUserTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lUserTypeID = value
                Me.SendPropertyChanged("lUserTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_szUserTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szUserTypeName() As String
        Get
            Return Me._szUserTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szUserTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szUserTypeName = value
                Me.SendPropertyChanged("szUserTypeName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain Short for a NOT NULL SmallInt column, so a new row that never sets it stores 0.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            ' Nullable Equals counts two empty dates as equal, so only a different date or a
            ' switch between empty and set raises the events.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals compares ordinally and accepts Nothing: "Admin" to "admin" is a
            ' change, Nothing to Nothing is not.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as an ordinary SmallInt column; nothing in this class increments it or marks it as a
    ''' version column.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Global.System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Global.System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field behind the event; while no handler is
    ''' attached it is Nothing and the notification is skipped.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates new args with the property name on each call, so PropertyChanged listeners can tell
    ''' which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Table(Name:="dbo.tblValidUserType")> _
Partial Public Class tblValidUserType_ListBox

    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' This class keeps its own shared empty-name args, used the same way as in the full row class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Only three of the table's columns are mapped here, so rows loaded through this class carry
    ''' no audit fields, and an insert through it writes only these three columns.
    ''' </summary>
    Private _lUserTypeID As Integer
    Private _szUserTypeName As String
    Private _iSequence As Short

#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        OnCreated()
    End Sub

    ''' <summary>
    ''' Same caller-supplied key rule as the full class: nothing generates it, so a new row needs a
    ''' unique value set before insert.
    ''' </summary>
    <Column(Storage:="_lUserTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lUserTypeID = value
                Me.SendPropertyChanged("lUserTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_szUserTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szUserTypeName() As String
        Get
            Return Me._szUserTypeName
        End Get
        Set(ByVal value As String)
            ' Ordinal, case-sensitive comparison that accepts Nothing on either side; only a real
            ' difference raises the events.
            If (String.Equals(Me._szUserTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szUserTypeName = value
                Me.SendPropertyChanged("szUserTypeName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Skips the event while no PropertyChanging handler is attached; overridable so a subclass can
    ''' change the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raises PropertyChanged with the name passed by each setter, only when a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

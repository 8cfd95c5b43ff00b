' Defines a LINQ to SQL context for the BrivaNo_Test database and the entity it serves, which maps
' nine columns of dbo.tblValidServiceUnit. The context reads its mapping from the Column
' attributes on the entity through one shared attribute mapping source. Its single table property
' returns the entity table for queries. Every entity setter follows one pattern: it compares
' values, and only on a real change raises PropertyChanging, writes the backing field, then raises
' PropertyChanged with the property's name.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Database(Name:="BrivaNo_Test")> _
Public Class ValidServiceUnit_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Built once for the type and passed to the base by every constructor that takes no mapping
    ''' source of its own.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

#Region "Extensibility Method Definitions"
    Public Sub New()
        ' Reads the BrivaNoConnectionString setting; the other constructors take the connection or
        ' mapping source from the caller.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The mappingSource parameter hides the shared field here, so the caller's mapping replaces
    ''' the attribute mapping.
    ''' </summary>
    Public Sub New(connection As String, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(connection As System.Data.IDbConnection, mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
#End Region

    ''' <summary>
    ''' Returns this context's table of service units; rows fetched through it are tracked by this
    ''' context, and their changes are sent by SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblValidServiceUnit_Alls() As Table(Of tblValidServiceUnit_All)
        Get
            Return Me.GetTable(Of tblValidServiceUnit_All)()
        End Get
    End Property
End Class

<Table(Name:="dbo.tblValidServiceUnit")> _
Public Class tblValidServiceUnit_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty name, so PropertyChanging never says which property
    ''' is changing; only PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#Region "Private Fields"
    Private _lServiceUnitID As Integer
    Private _szServiceUnitName As String
    Private _iSequence As Short
    ''' <summary>
    ''' Nullable fields map columns declared without NOT NULL; Nothing stands for a database NULL.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    Private _iConcurrencyID As System.Nullable(Of Short)
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

#Region "Properties"
    ''' <summary>
    ''' Primary key: LINQ to SQL uses it to identify the row, so two loads of the same ID through
    ''' one context give back the same object.
    ''' </summary>
    <Column(Storage:="_lServiceUnitID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lServiceUnitID() As Integer
        Get
            Return Me._lServiceUnitID
        End Get
        Set(ByVal value As Integer)
            ' (a = b) = False is a plain not-equal test; setting the same ID again, say 7 over 7,
            ' raises no event.
            If ((Me._lServiceUnitID = value) _
                        = False) Then
                ' Raised before the write so a tracking context can keep the old value before it
                ' is overwritten.
                Me.SendPropertyChanging()
                Me._lServiceUnitID = value
                Me.SendPropertyChanged("lServiceUnitID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False and NOT NULL are declared only in the mapping; the setter still accepts
    ''' Nothing.
    ''' </summary>
    <Column(Storage:="_szServiceUnitName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szServiceUnitName() As String
        Get
            Return Me._szServiceUnitName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szServiceUnitName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szServiceUnitName = value
                Me.SendPropertyChanged("szServiceUnitName")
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

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals treats two Nothings as equal and Nothing versus a date as different,
            ' so clearing a set date raises both events once.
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
            ' String.Equals handles Nothing, so Nothing to Nothing is no change, but Nothing to an
            ' empty string is a change.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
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
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped as an ordinary nullable SmallInt column; it is not marked as a version or timestamp
    ''' column, so nothing in this mapping changes it automatically.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanging Members"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' Each setter passes its own property name here, so listeners can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class

' Maps two SQL Server tables to LINQ to SQL entity classes and supplies a DataContext for reading
' and writing incident image rows. Each entity keeps its column values in the private fields named
' by the Storage attribute, so LINQ to SQL fills and reads those fields directly when it
' materializes rows, bypassing the setters. The setters, used by application code, raise
' PropertyChanging before and PropertyChanged after each real change, which is how an attached
' context learns that a row must be written back as modified. The context exposes only the images
' table as a property; incident rows are reached through GetTable(Of tblIncident_List).
Option Explicit On

Imports System.Data.SqlClient
Imports Common.Constants.TableConstants
Imports Common.Constants.ConfigConstants
Imports Common.clsUtility
Imports System.ServiceModel
Imports System.Data.Linq.Mapping

''' <summary>
''' Entity for dbo.tblIncident with five mapped columns; sIncidentID is the key the context uses to
''' identify each row, so two reads of the same key in one context yield the same object.
''' </summary>
<Data.Linq.Mapping.Table(Name:="dbo.tblIncident")> _
Public Class tblIncident_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object serves every PropertyChanging notification; its empty property
    ''' name tells listeners only that the object is about to change, which is all a change tracker
    ''' needs before it copies the original values.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sIncidentID As String

    Private _sAssignmentID As String

    Private _dtIncidentDate As System.Nullable(Of Date)

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szInsertID As String

    ''' <summary>
    ''' The column is fixed-length Char(36), so SQL Server pads a shorter string with spaces when
    ''' storing it and returns it padded when read.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_sIncidentID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sIncidentID() As String
        Get
            Return Me._sIncidentID
        End Get
        Set(ByVal value As String)
            ' String.Equals treats Nothing and an empty string as different, so assigning "" to a
            ' field that is still Nothing counts as a change and raises both events; assigning the
            ' same text again raises nothing.
            If (String.Equals(Me._sIncidentID, value) = False) Then
                ' Changing is raised before the field is overwritten so a tracking context can
                ' still capture the old value; raising it afterwards would leave the context no
                ' original to compare against at SubmitChanges.
                Me.SendPropertyChanging()
                Me._sIncidentID = value
                Me.SendPropertyChanged("sIncidentID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_dtIncidentDate", DbType:="DateTime")>
    Public Property dtIncidentDate() As System.Nullable(Of Date)
        Get
            Return Me._dtIncidentDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals returns True when both sides lack a value, so setting Nothing on an
            ' unset date is a no-op, while any date against Nothing differs and raises both
            ' events.
            If (Me._dtIncidentDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtIncidentDate = value
                Me.SendPropertyChanged("dtIncidentDate")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_dtInsertDate", DbType:="DateTime")>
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

    <Data.Linq.Mapping.Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises only when at least one handler is attached; PropertyChangingEvent is the hidden
    ''' backing field VB creates for the PropertyChanging event. Being Overridable, a subclass can
    ''' add work around each notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A fresh argument is built on each call because, unlike the changing case, listeners need the
    ''' name of the property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Entry point for querying and saving tblIncidentImage rows; the context tracks entities it
''' returns and writes their changes on SubmitChanges.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class IncidentImages_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Built once and shared by every instance made through the first three constructors, so the
    ''' mapping attributes are read once rather than per context; the last two constructors take a
    ''' caller-supplied source whose parameter shadows this field.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource()

    Public Sub New()
        ' This reads BrivaNo_TestConnectionString2, while Invoice_DCDataContext reads
        ' BrivaNoConnectionString. The two contexts can therefore reach different databases.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString2, mappingSource)
    End Sub

    ''' <summary>
    ''' Accepts a connection string directly, letting callers point the same mappings at another
    ''' database than the settings file names.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Lets the context run on a connection the caller already holds, such as one shared with other
    ''' work.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable returns the context's single Table instance for this entity; queries built on it
    ''' run only when enumerated, and inserts or deletes queued on it are written by SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblIncidentImages() As System.Data.Linq.Table(Of tblIncidentImage)
        Get
            Return Me.GetTable(Of tblIncidentImage)()
        End Get
    End Property
End Class

''' <summary>
''' Entity for dbo.tblIncidentImages, keyed by sIncidentImageID and carrying two further required
''' Char(36) values. No column is marked IsVersion, so every mapped column keeps the default
''' UpdateCheck of Always and an update matches on all original values, iConcurrencyID included.
''' </summary>
<Data.Linq.Mapping.Table(Name:="dbo.tblIncidentImages")> _
Public Class tblIncidentImage
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sIncidentImageID As String

    Private _sArchiveDataID As String

    Private _sIncidentID As String

    ''' <summary>
    ''' Non-nullable like _lOLID, so both start at 0 on a new object and a row inserted without
    ''' setting them stores 0 in their NOT NULL columns.
    ''' </summary>
    Private _lOCID As Integer

    ''' <summary>
    ''' The only nullable integer here; Nothing is written as SQL NULL.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    <Data.Linq.Mapping.Column(Storage:="_sIncidentImageID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sIncidentImageID() As String
        Get
            Return Me._sIncidentImageID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sIncidentImageID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sIncidentImageID = value
                Me.SendPropertyChanged("sIncidentImageID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_sArchiveDataID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sArchiveDataID() As String
        Get
            Return Me._sArchiveDataID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sArchiveDataID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sArchiveDataID = value
                Me.SendPropertyChanged("sArchiveDataID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_sIncidentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sIncidentID() As String
        Get
            Return Me._sIncidentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sIncidentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sIncidentID = value
                Me.SendPropertyChanged("sIncidentID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Plain integer comparison: assigning 0 to a fresh object matches the default and
            ' raises no events, so the context sees no change.
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Equals on Nullable(Of Integer) treats two empty values as equal but an empty value
            ' against 0 as different, so changing Nothing to 0 is a real change and is tracked.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Data.Linq.Mapping.Column(Storage:="_dtInsertDate", DbType:="DateTime")>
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

    <Data.Linq.Mapping.Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    <Data.Linq.Mapping.Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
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
    ''' Mapped as an ordinary SmallInt; nothing in this class increments it, so its value changes
    ''' only when calling code sets it.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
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

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same ordering rule as in tblIncident_List: handlers hear of the change with the shared empty
    ''' argument before any field is written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field holds the new value, so handlers reading the property see the updated
    ''' value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

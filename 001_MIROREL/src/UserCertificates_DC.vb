Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads and writes dbo.tblUserCertificates.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class UserCertificates_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' The attribute mapping is built once for this type and shared by all instances of this
    ''' context.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' No parameterless constructor is provided, so the caller must supply a connection string or
    ''' an open connection.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblUserCertificate_Alls() As Table(Of tblUserCertificate_All)
        Get
            ' Queries, inserts and deletes go through this table. Queued changes are written by
            ' SubmitChanges on the same context.
            Return Me.GetTable(Of tblUserCertificate_All)
        End Get
    End Property
End Class

''' <summary>
''' One certificate number per user and certificate type; that pair is the key.
''' </summary>
<Table(Name:="dbo.tblUserCertificates")>
Public Class tblUserCertificate_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Every PropertyChanging raise reuses this one instance. Its empty name does not identify the
    ''' column.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lUsersID As Integer

    Private _lUserCertificateTypeID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _szValue As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' This is the first half of a two-column key. A tracking context identifies a row by the pair,
    ''' so loading the same user and certificate type twice in one context yields the same object.
    ''' </summary>
    <Column(Storage:="_lUsersID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(value As Integer)
            ' Equal values raise nothing, so reassigning the same number does not mark the row as
            ' changed.
            If ((Me._lUsersID = value) = False) Then
                ' Raised before the field is overwritten so that a tracking context can copy the
                ' original key and values first.
                Me.SendPropertyChanging()
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the second half of the key. Neither part is generated, so both must be set before
    ''' insert; an unset part is written as 0. Changing either part on a tracked row alters its
    ''' identity and is refused on submit.
    ''' </summary>
    <Column(Storage:="_lUserCertificateTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lUserCertificateTypeID() As Integer
        Get
            Return Me._lUserCertificateTypeID
        End Get
        Set(value As Integer)
            If ((Me._lUserCertificateTypeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserCertificateTypeID = value
                Me.SendPropertyChanged("lUserCertificateTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL and mapped to a plain Integer, so this value is written as 0 if it is never set.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is nullable and holds at most 50 characters. Nothing is stored as NULL.
    ''' </summary>
    <Column(Storage:="_szValue", DbType:="VarChar(50)")>
    Public Property szValue() As String
        Get
            Return Me._szValue
        End Get
        Set(value As String)
            ' The shared String.Equals handles Nothing on either side and compares
            ' case-sensitively, so "ab1" to "AB1" counts as a change.
            If (String.Equals(Me._szValue, value) = False) Then
                Me.SendPropertyChanging()
                Me._szValue = value
                Me.SendPropertyChanged("szValue")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Nullable Equals: Nothing against Nothing is no change, while Nothing against a date
            ' is a change and raises both events.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing marks this as a version column, so updates compare the original values of the mapped
    ''' columns to detect conflicts.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' An override must keep raising PropertyChanging; without it, a tracking context does not see
    ''' the change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            ' Each raise builds new arguments carrying the setter's property name for bound
            ' listeners.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

' Maps one row of dbo.tblAutoSignupUsers to an object that LINQ to SQL can load, track and save.
' Each Column attribute names a private field as Storage, so the framework reads and writes that
' field directly when it builds objects from rows, while program code goes through the property
' setters. Every setter compares the new value with the stored one. Only on a real change does it
' call SendPropertyChanging before assigning and SendPropertyChanged after, so a DataContext can
' note the original value before it is lost and bound views can refresh.
Option Strict On
Option Explicit On
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.tblAutoSignupUsers")> _
Public Class tblAutoSignupUser

#Region "Field/Property Definitions"
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One instance is shared by every object and every setter, so a changing notification
    ''' allocates nothing; the name of the changed property travels only on the later
    ''' PropertyChanged event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' These are the backing fields that the Column attributes below name as Storage. Value-type
    ''' fields for NOT NULL columns start at 0 or DateTime.MinValue, so a new object sends those
    ''' defaults unless a caller sets them.
    ''' </summary>
    Private _sAutoSignupLoginID As String
    Private _lOCID As Integer
    Private _lORID As Integer?
    Private _lOLID As Integer
    Private _sAutoSignupCompanyID As String
    Private _szFullName As String
    Private _szLoginID As String
    Private _sPassword As String
    Private _bytAdmin As Byte
    Private _lPreAcceptedCompanyID As Integer
    Private _dtLoginExpires As DateTime
    Private _dtLastSyncDate As DateTime?
    Private _szInsertID As String
    Private _dtInsertDate As DateTime?
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As DateTime?
    Private _iConcurrencyID As Int16?
    Private _lCompletedStep As Integer?
    Private _bytEULA As Byte?
    Private _bytAdminAccept As Byte?
    Private _dtAdminAcceptDate As DateTime?
    Private _bytAdminDecline As Byte?
    Private _dtAdminDeclineDate As DateTime?

    ''' <summary>
    ''' This is the primary key, and LINQ to SQL identifies a tracked object by it, so it refuses to
    ''' submit a change to this value on an object it already tracks. Char(36) is fixed width: SQL
    ''' Server pads shorter values with trailing spaces, and the ordinal compare in the setter then
    ''' treats "abc" and its padded form as different.
    ''' </summary>
    <Column(Storage:="_sAutoSignupLoginID", DbType:="Char(36) NOT NULL", IsPrimaryKey:=True, CanBeNull:=False)> _
    Public Property sAutoSignupLoginID() As String
        Get
            Return _sAutoSignupLoginID
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing on either side: Nothing against Nothing counts
            ' as equal, and Nothing against "x" is a change. The compare is ordinal and
            ' case-sensitive, so going from "ab" to "AB" raises both events.
            If Not (String.Equals(_sAutoSignupLoginID, value)) Then
                ' Changing is raised before the field is overwritten so a listener still sees the
                ' old value; swapping these two lines would hand it the new one.
                Me.SendPropertyChanging()
                _sAutoSignupLoginID = value
                SendPropertyChanged("sAutoSignupLoginID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return _lOCID
        End Get
        Set(ByVal value As Integer)
            ' Plain <> works here because Integer can never be Nothing; the nullable properties
            ' below use Equals instead.
            If (_lOCID <> value) Then
                SendPropertyChanging()
                _lOCID = value
                SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Integer?
        Get
            Return _lORID
        End Get
        Set(ByVal value As Integer?)
            ' Equals is used because VB's <> on nullables yields Nothing when either side is
            ' Nothing, and If treats that as False, so setting 5 over a Nothing field would be
            ' ignored. With Equals, Nothing against Nothing gives True and Nothing against 5 gives
            ' False.
            If (_lORID.Equals(value) = False) Then
                SendPropertyChanging()
                _lORID = value
                SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return _lOLID
        End Get
        Set(ByVal value As Integer)
            If (_lOLID <> value) Then
                SendPropertyChanging()
                _lOLID = value
                SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL with CanBeNull False, so a new object left at Nothing here is sent as
    ''' NULL and the column rejects the insert.
    ''' </summary>
    <Column(Storage:="_sAutoSignupCompanyID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAutoSignupCompanyID() As String
        Get
            Return _sAutoSignupCompanyID
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_sAutoSignupCompanyID, value)) Then
                Me.SendPropertyChanging()
                _sAutoSignupCompanyID = value
                SendPropertyChanged("sAutoSignupCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_szFullName", DbType:="VarChar(100) NOT NULL", CanBeNull:=False)> _
    Public Property szFullName() As String
        Get
            Return _szFullName
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_szFullName, value)) Then
                Me.SendPropertyChanging()
                _szFullName = value
                SendPropertyChanged("szFullName")
            End If
        End Set
    End Property

    <Column(Storage:="_szLoginID", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLoginID() As String
        Get
            Return _szLoginID
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_szLoginID, value)) Then
                Me.SendPropertyChanging()
                _szLoginID = value
                SendPropertyChanged("szLoginID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(40) is fixed width, so a shorter value is stored with trailing spaces and reads back
    ''' longer than it was written.
    ''' </summary>
    <Column(Storage:="_sPassword", DbType:="Char(40) NOT NULL", CanBeNull:=False)> _
    Public Property sPassword() As String
        Get
            Return _sPassword
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_sPassword, value)) Then
                Me.SendPropertyChanging()
                _sPassword = value
                SendPropertyChanged("sPassword")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Byte matches the 0 to 255 range of TinyInt, so no value this property holds can overflow the
    ''' column.
    ''' </summary>
    <Column(Storage:="_bytAdmin", DbType:="TinyInt NOT NULL")> _
    Public Property bytAdmin() As Byte
        Get
            Return _bytAdmin
        End Get
        Set(ByVal value As Byte)
            If (_bytAdmin <> value) Then
                SendPropertyChanging()
                _bytAdmin = value
                SendPropertyChanged("bytAdmin")
            End If
        End Set
    End Property

    <Column(Storage:="_lPreAcceptedCompanyID", DbType:="Int NOT NULL")> _
    Public Property lPreAcceptedCompanyID() As Integer
        Get
            Return _lPreAcceptedCompanyID
        End Get
        Set(ByVal value As Integer)
            If (_lPreAcceptedCompanyID <> value) Then
                SendPropertyChanging()
                _lPreAcceptedCompanyID = value
                SendPropertyChanged("lPreAcceptedCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A new object holds DateTime.MinValue here, which is earlier than the 1753 lower bound of a
    ''' SQL Server DateTime, so the row cannot be inserted until this is set.
    ''' </summary>
    <Column(Storage:="_dtLoginExpires", DbType:="DateTime NOT NULL")> _
    Public Property dtLoginExpires() As DateTime
        Get
            Return _dtLoginExpires
        End Get
        Set(ByVal value As DateTime)
            ' CompareTo compares ticks only, so two values for the same instant with different
            ' Kind count as equal and raise no events.
            If (_dtLoginExpires.CompareTo(value) <> 0) Then
                SendPropertyChanging()
                _dtLoginExpires = value
                SendPropertyChanged("dtLoginExpires")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As DateTime?
        Get
            Return _dtLastSyncDate
        End Get
        Set(ByVal value As DateTime?)
            If (_dtLastSyncDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastSyncDate = value
                SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return _szInsertID
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_szInsertID, value)) Then
                Me.SendPropertyChanging()
                _szInsertID = value
                SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As DateTime?
        Get
            Return _dtInsertDate
        End Get
        Set(ByVal value As DateTime?)
            If (_dtInsertDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtInsertDate = value
                SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return _szLastUpdateID
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_szLastUpdateID, value)) Then
                Me.SendPropertyChanging()
                _szLastUpdateID = value
                SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As DateTime?
        Get
            Return _dtLastUpdateDate
        End Get
        Set(ByVal value As DateTime?)
            If (_dtLastUpdateDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastUpdateDate = value
                SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing marks this column as a version, so LINQ to SQL neither generates nor increments it;
    ''' it changes only when a caller sets it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Int16?
        Get
            Return _iConcurrencyID
        End Get
        Set(ByVal value As Int16?)
            If (_iConcurrencyID.Equals(value) = False) Then
                SendPropertyChanging()
                _iConcurrencyID = value
                SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lCompletedStep", DbType:="Int")> _
    Public Property lCompletedStep() As Integer?
        Get
            Return _lCompletedStep
        End Get
        Set(ByVal value As Integer?)
            If (_lCompletedStep.Equals(value) = False) Then
                SendPropertyChanging()
                _lCompletedStep = value
                SendPropertyChanged("lCompletedStep")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Byte keeps three states for this TinyInt column: Nothing when the column is NULL,
    ''' otherwise 0 to 255.
    ''' </summary>
    <Column(Storage:="_bytEULA", DbType:="TinyInt")> _
    Public Property bytEULA() As Byte?
        Get
            Return _bytEULA
        End Get
        Set(ByVal value As Byte?)
            If (_bytEULA.Equals(value) = False) Then
                SendPropertyChanging()
                _bytEULA = value
                SendPropertyChanged("bytEULA")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAdminAccept", DbType:="TinyInt")> _
    Public Property bytAdminAccept() As Byte?
        Get
            Return _bytAdminAccept
        End Get
        Set(ByVal value As Byte?)
            If (_bytAdminAccept.Equals(value) = False) Then
                SendPropertyChanging()
                _bytAdminAccept = value
                SendPropertyChanged("bytAdminAccept")
            End If
        End Set
    End Property

    <Column(Storage:="_dtAdminAcceptDate", DbType:="DateTime")> _
    Public Property dtAdminAcceptDate() As DateTime?
        Get
            Return _dtAdminAcceptDate
        End Get
        Set(ByVal value As DateTime?)
            If (_dtAdminAcceptDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtAdminAcceptDate = value
                SendPropertyChanged("dtAdminAcceptDate")
            End If
        End Set
    End Property

    <Column(Storage:="_bytAdminDecline", DbType:="TinyInt")> _
    Public Property bytAdminDecline() As Byte?
        Get
            Return _bytAdminDecline
        End Get
        Set(ByVal value As Byte?)
            If (_bytAdminDecline.Equals(value) = False) Then
                SendPropertyChanging()
                _bytAdminDecline = value
                SendPropertyChanged("bytAdminDecline")
            End If
        End Set
    End Property

    <Column(Storage:="_dtAdminDeclineDate", DbType:="DateTime")> _
    Public Property dtAdminDeclineDate() As DateTime?
        Get
            Return _dtAdminDeclineDate
        End Get
        Set(ByVal value As DateTime?)
            If (_dtAdminDeclineDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtAdminDeclineDate = value
                SendPropertyChanged("dtAdminDeclineDate")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The hidden event field is checked so nothing is raised when no handler is attached; because
    ''' the method is Overridable, a subclass can hook the notification from every setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The null check comes before the PropertyChangedEventArgs is built, so an object with no
    ''' listener allocates nothing per set.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class

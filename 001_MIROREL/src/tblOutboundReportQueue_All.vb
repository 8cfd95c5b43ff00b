' Maps rows of dbo.tblOutboundReportQueue to objects for LINQ to SQL. Each column is a property
' backed by a private Storage field that the context fills on load. Each setter compares the new
' value with the current one and, only when they differ, raises PropertyChanging, stores the value
' and raises PropertyChanged. A DataContext uses these events to track edits and to send the
' edited rows on SubmitChanges.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

'*************************************************************************************************
'tblOutboundReportQueue_All
'*************************************************************************************************
<Table(Name:="dbo.tblOutboundReportQueue")>
Public Class tblOutboundReportQueue_All
    Implements System.ComponentModel.INotifyPropertyChanged
    Implements System.ComponentModel.INotifyPropertyChanging

    ''' <summary>
    ''' A single empty-named args instance serves every PropertyChanging notification, since the
    ''' event does not identify the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()

    End Sub

    Private _sOutboundReportQueueID As String
    ''' <summary>
    ''' This primary key drives identity tracking and the WHERE clause for updates and deletes. A
    ''' new row needs a 36-character string here before insert, since the column is NOT NULL.
    ''' </summary>
    <Column(Storage:="_sOutboundReportQueueID", CanBeNull:=False, DbType:="Char(36) NOT NULL", IsPrimaryKey:=True)> _
    Public Property sOutboundReportQueueID() As String
        Get
            Return Me._sOutboundReportQueueID
        End Get
        Set(ByVal value As String)
            ' String.Equals tolerates Nothing on both sides. Assigning the current value again
            ' raises no events and leaves the row unmodified.
            If (String.Equals(Me._sOutboundReportQueueID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sOutboundReportQueueID = value
                Me.SendPropertyChanged("sOutboundReportQueueID")
            End If
        End Set
    End Property

    Private _lOCID As Integer
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    Private _lORID As System.Nullable(Of Integer)
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    Private _lOLID As Integer
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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

    Private _szEmailAddress As String
    ''' <summary>
    ''' VarChar(2048) keeps the exact text, with no padding, so a value read back compares equal to
    ''' what was written.
    ''' </summary>
    <Column(Storage:="_szEmailAddress", DbType:="VarChar(2048)")> _
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szEmailAddress, value) = False) Then
                Me.SendPropertyChanging()
                Me._szEmailAddress = value
                Me.SendPropertyChanged("szEmailAddress")
            End If
        End Set
    End Property

    Private _szReportName As String
    ''' <summary>
    ''' Char(50) is fixed width, so SQL Server returns the value padded with spaces. For example, a
    ''' 10-character name reads back as 50 characters, 40 of them trailing spaces. Code comparing it
    ''' to an unpadded name must trim first.
    ''' </summary>
    <Column(Storage:="_szReportName", CanBeNull:=False, DbType:="Char(50) NOT NULL")> _
    Public Property szReportName() As String
        Get
            Return Me._szReportName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szReportName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szReportName = value
                Me.SendPropertyChanged("szReportName")
            End If
        End Set
    End Property

    Private _dtLastSyncDate As System.Nullable(Of Date)
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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

    Private _szInsertID As String
    ''' <summary>
    ''' Unlike the VarChar columns, this Char(50) column pads stored text with spaces to 50
    ''' characters on read.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="Char(50)")> _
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

    Private _dtInsertDate As System.Nullable(Of Date)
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

    Private _szLastUpdateID As String
    <Column(Storage:="_szLastUpdateID", DbType:="Char(50)")> _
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

    Private _dtLastUpdateDate As System.Nullable(Of Date)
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

    Private _iConcurrencyID As System.Nullable(Of Short)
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

    Private _bytManualEMail As System.Nullable(Of Byte)
    ''' <summary>
    ''' A nullable TinyInt holds Nothing or 0 to 255. Changing from Nothing to 0 counts as a change,
    ''' because Nullable.Equals treats an empty value as different from 0.
    ''' </summary>
    <Column(Storage:="_bytManualEMail", DbType:="TinyInt")> _
    Public Property bytManualEMail() As System.Nullable(Of Byte)
        Get
            Return Me._bytManualEMail
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytManualEMail.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytManualEMail = value
                Me.SendPropertyChanged("bytManualEMail")
            End If
        End Set
    End Property

    Private _szReturnEMail As String
    <Column(Storage:="_szReturnEMail", DbType:="VarChar(100)")> _
    Public Property szReturnEMail() As String
        Get
            Return Me._szReturnEMail
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szReturnEMail, value) = False) Then
                Me.SendPropertyChanging()
                Me._szReturnEMail = value
                Me.SendPropertyChanged("szReturnEMail")
            End If
        End Set
    End Property

    Private _sReportParameters As String
    ''' <summary>
    ''' SQL Server cannot compare Text values with an equals sign. UpdateCheck.Never keeps this
    ''' column out of the optimistic-concurrency WHERE clause, so updates to this entity can still
    ''' be built. A concurrent edit to this column alone will not be detected.
    ''' </summary>
    <Column(Storage:="_sReportParameters", DbType:="Text", UpdateCheck:=UpdateCheck.Never)> _
    Public Property sReportParameters() As String
        Get
            Return Me._sReportParameters
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sReportParameters, value) = False) Then
                Me.SendPropertyChanging()
                Me._sReportParameters = value
                Me.SendPropertyChanged("sReportParameters")
            End If
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Runs before the field changes so that a tracking context can still capture the old value.
    ''' Nothing is raised when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates new args naming the property on each call, and only when a handler is attached.
    ''' Overridable so a subclass can react after every change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

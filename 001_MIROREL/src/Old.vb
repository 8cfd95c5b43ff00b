' Maps two database tables to LINQ to SQL entity classes that report every property change, so a
' DataContext can track edits and write them back on SubmitChanges. Each class keeps one private
' field per column, and each Column attribute's Storage points LINQ to SQL at that field. Rows
' loaded from the database therefore fill the fields directly, without running setters or raising
' events. Each setter compares the new value with the stored one. Only on a real change does it
' raise PropertyChanging, assign the value, then raise PropertyChanged with the property name.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Feat_ModuleLocation_DCDataContext has no property for this type, so a context reaches it through
''' GetTable(Of tblModuleCompanyAccess_All). The parameterless constructor lets LINQ to SQL create
''' instances when it materializes rows.
''' </summary>
<Table(Name:="dbo.tblModuleCompanyAccess")> _
Public Class tblModuleCompanyAccess_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' This one shared instance, with an empty property name, is passed on every PropertyChanging
    ''' raise. Handlers learn that something is about to change but not which property; the name
    ''' arrives only with PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lModuleCompanyAccessID As Integer

    Private _lOCID As Integer

    ''' <summary>
    ''' Fields for nullable columns use Nullable(Of T) and fields for NOT NULL columns use plain
    ''' value types, matching each DbType below; string fields may hold Nothing.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lModuleCompanyID As Integer

    Private _lUserID As System.Nullable(Of Integer)

    Private _bytDelete As Byte

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' LINQ to SQL subscribes to this event to snapshot an entity's original values just before its
    ''' first edit, instead of copying every loaded entity up front.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Identity key. IsDbGenerated keeps this column out of the INSERT, and AutoSync.OnInsert reads
    ''' the generated value back into the field after SubmitChanges, so a new object holds 0 until
    ''' then.
    ''' </summary>
    <Column(Storage:="_lModuleCompanyAccessID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lModuleCompanyAccessID() As Integer
        Get
            Return Me._lModuleCompanyAccessID
        End Get
        Set(ByVal value As Integer)
            ' Plain = is enough for non-nullable value types: setting 7 when 7 is already stored
            ' raises nothing and leaves the entity unmodified.
            If ((Me._lModuleCompanyAccessID = value) = False) Then
                ' PropertyChanging must come before the assignment so the change tracker sees the
                ' old value and records the original state it compares against when building the
                ' UPDATE.
                Me.SendPropertyChanging()
                Me._lModuleCompanyAccessID = value
                Me.SendPropertyChanged("lModuleCompanyAccessID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable values are compared with Equals rather than =, because in VB = with a
            ' Nothing operand yields Nothing, which If treats as False. With Nothing stored and 5
            ' assigned, = would skip the update, while Equals returns False and the change goes
            ' through.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_lModuleCompanyID", DbType:="Int NOT NULL")> _
    Public Property lModuleCompanyID() As Integer
        Get
            Return Me._lModuleCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleCompanyID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleCompanyID = value
                Me.SendPropertyChanged("lModuleCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lUserID", DbType:="Int")> _
    Public Property lUserID() As System.Nullable(Of Integer)
        Get
            Return Me._lUserID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lUserID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so only values from 0 through 255 can be held.
    ''' </summary>
    <Column(Storage:="_bytDelete", DbType:="TinyInt NOT NULL")> _
    Public Property bytDelete() As Byte
        Get
            Return Me._bytDelete
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytDelete = value) = False) Then
                Me.SendPropertyChanging()
                Me._bytDelete = value
                Me.SendPropertyChanged("bytDelete")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Equals compares the full DateTime down to ticks. SQL DateTime keeps only about 1/300 second,
    ''' so a value set here may come back rounded after a save and reload, and reassigning the
    ''' unrounded value counts as a change.
    ''' </summary>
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

    ''' <summary>
    ''' The setter does no length check, so the 50-character limit is enforced only by the database
    ''' when changes are submitted.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side. Nothing against Nothing is
            ' equal and raises no events, but Nothing against an empty string counts as a change,
            ' unlike VB's = operator, which treats the two as equal.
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
            ' Nothing in this class fills this in, so inserting a new object without assigning it
            ' writes NULL to the column.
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
    ''' Mapped as an ordinary column with no IsVersion flag, so LINQ to SQL never increments it; it
    ''' changes only when a caller assigns it.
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

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field VB generates for the event; the check
    ''' means the event is raised only when at least one handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, tblModuleCompanyAccess_All.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is built on every call because it carries the changed property's name,
    ''' unlike the shared changing args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Same change-tracking pattern as the access class above, mapped to dbo.tblModuleCompany. Here
''' lModuleCompanyID is the identity key, while in the access class it is a plain NOT NULL column.
''' </summary>
<Table(Name:="dbo.tblModuleCompany")> _
Public Class tblModuleCompany_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Each entity class keeps its own shared changing args; this one is separate from the access
    ''' class's instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lModuleCompanyID As Integer

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lModuleID As Integer

    Private _lTotalUsers As Integer

    Private _bytActivated As Byte

    Private _dtActivationDate As System.Nullable(Of Date)

    Private _dtRenewalDate As System.Nullable(Of Date)

    Private _lBillingCycle As Integer

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _lModuleCompanyTypeID As System.Nullable(Of Integer)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Because the column is left out of the INSERT, assigning a value before submitting does not
    ''' reach the database, and AutoSync overwrites the field with the generated key afterwards.
    ''' </summary>
    <Column(Storage:="_lModuleCompanyID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lModuleCompanyID() As Integer
        Get
            Return Me._lModuleCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleCompanyID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleCompanyID = value
                Me.SendPropertyChanged("lModuleCompanyID")
            End If
        End Set
    End Property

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

    <Column(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleID = value
                Me.SendPropertyChanged("lModuleID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a NOT NULL Integer, so a new object starts at 0 until assigned, and no range check
    ''' is made here.
    ''' </summary>
    <Column(Storage:="_lTotalUsers", DbType:="Int NOT NULL")> _
    Public Property lTotalUsers() As Integer
        Get
            Return Me._lTotalUsers
        End Get
        Set(ByVal value As Integer)
            If ((Me._lTotalUsers = value) = False) Then
                Me.SendPropertyChanging()
                Me._lTotalUsers = value
                Me.SendPropertyChanged("lTotalUsers")
            End If
        End Set
    End Property

    <Column(Storage:="_bytActivated", DbType:="TinyInt NOT NULL")> _
    Public Property bytActivated() As Byte
        Get
            Return Me._bytActivated
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytActivated = value) = False) Then
                Me.SendPropertyChanging()
                Me._bytActivated = value
                Me.SendPropertyChanged("bytActivated")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The activation and renewal dates are nullable and independent of bytActivated; no setter
    ''' enforces any relation between them.
    ''' </summary>
    <Column(Storage:="_dtActivationDate", DbType:="DateTime")> _
    Public Property dtActivationDate() As System.Nullable(Of Date)
        Get
            Return Me._dtActivationDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtActivationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtActivationDate = value
                Me.SendPropertyChanged("dtActivationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtRenewalDate", DbType:="DateTime")> _
    Public Property dtRenewalDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRenewalDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtRenewalDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtRenewalDate = value
                Me.SendPropertyChanged("dtRenewalDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like every non-nullable Integer here, this is compared with = and written as given, with no
    ''' check on its range.
    ''' </summary>
    <Column(Storage:="_lBillingCycle", DbType:="Int NOT NULL")> _
    Public Property lBillingCycle() As Integer
        Get
            Return Me._lBillingCycle
        End Get
        Set(ByVal value As Integer)
            If ((Me._lBillingCycle = value) = False) Then
                Me.SendPropertyChanging()
                Me._lBillingCycle = value
                Me.SendPropertyChanged("lBillingCycle")
            End If
        End Set
    End Property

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

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

    ''' <summary>
    ''' Last mapped column. Its setter uses Equals like the other Nullable properties, so switching
    ''' between Nothing and a value is detected as a change.
    ''' </summary>
    <Column(Storage:="_lModuleCompanyTypeID", DbType:="Int")> _
    Public Property lModuleCompanyTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lModuleCompanyTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lModuleCompanyTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleCompanyTypeID = value
                Me.SendPropertyChanged("lModuleCompanyTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Passes this class's own shared args, so PropertyChanging handlers get no property name from
    ''' this class either.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, tblModuleCompany_All.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Declared without an access modifier, so it is Friend to the assembly. With no base type and no
''' members, unlike Feat_ModuleLocation_DCDataContext, it holds no connection and returns no tables.
''' </summary>
Class ModuleCompany_DCDataContext
End Class

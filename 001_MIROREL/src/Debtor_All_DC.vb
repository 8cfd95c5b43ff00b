' Maps the database table dbo.tblDebtor for LINQ to SQL through two entity classes and supplies a
' DataContext class. tblDebtor_ALL carries every mapped column, and tblDebtor_List carries only
' the key, assignment, type and full-name columns, so queries through it read just those four. In
' both classes each property setter follows the same order: compare old with new, raise
' PropertyChanging, assign the field, raise PropertyChanged with the property name. That order
' lets a DataContext record original values before an edit. The DataContext class builds its
' mapping from these attributes through one shared AttributeMappingSource and exposes a single
' table accessor.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
''' <summary>
''' With attribute mapping, a DataContext's GetTable(Of tblDebtor_ALL) reads and writes
''' dbo.tblDebtor through this class, using each ColumnAttribute below to pair a property with a
''' column.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDebtor")>  _
Public Class tblDebtor_ALL
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance serves every changing notification in this class, so nothing is
    ''' allocated per edit. Because the name is empty, a PropertyChanging listener cannot tell which
    ''' property is about to change; only PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the primary key. LINQ to SQL writes it directly when loading a row because
    ''' the column's Storage names it, so loading raises no change events.
    ''' </summary>
    Private _sDebtorID As String
    
    Private _lOCID As Integer
    
    ''' <summary>
    ''' Nullable because the Int column allows NULL; a value with HasValue False is written to the
    ''' database as NULL.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _sAssignmentID As String
    
    Private _sSSN As String
    
    Private _szEncSSN As String
    
    Private _dtBirthdate As System.Nullable(Of Date)
    
    Private _szEncBirthdate As String
    
    Private _szDriversLicenseNumber As String

    Private _szEncDriversLicenseNumber As String

    Private _lDriversLicenseStateID As System.Nullable(Of Integer)

    Private _lDriversLicenseCountryID As System.Nullable(Of Integer)

    Private _lDebtorTypeID As Integer

    Private _szFirstName As String

    Private _szMiddleName As String

    Private _szLastName As String

    Private _szFullName As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Short matches the SmallInt column; its range is -32768 to 32767.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _bytGatewayCalled As System.Nullable(Of Byte)

    Private _lGatewayType As System.Nullable(Of Integer)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The primary key. LINQ to SQL uses it to match loaded rows to instances it already holds and
    ''' to target UPDATE and DELETE statements. The setter applies no length check, although the
    ''' column is Char(36).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sDebtorID() As String
        Get
            Return Me._sDebtorID
        End Get
        Set
            ' Shared String.Equals accepts Nothing on either side and compares ordinally. Nothing
            ' to Nothing raises no events, while "abc" to "ABC" counts as a change and raises
            ' both.
            If (String.Equals(Me._sDebtorID, value) = false) Then
                Me.SendPropertyChanging
                Me._sDebtorID = value
                Me.SendPropertyChanged("sDebtorID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A new instance holds 0 here until it is set or loaded. Because 0 equals the default, setting
    ''' 0 on a new object raises no events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Integer comparison; if the value is unchanged the setter returns without notifying,
            ' so the DataContext sees no edit.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable.Equals treats two empty values as equal and an empty value as unequal to
            ' any number. For example, Nothing to Nothing raises no events, while Nothing to 5, or
            ' 5 to Nothing, raises both.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is Char(9) and allows NULL. The setter does not check length, so a value of any
    ''' length reaches the database as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sSSN", DbType:="Char(9)")>  _
    Public Property sSSN() As String
        Get
            Return Me._sSSN
        End Get
        Set
            If (String.Equals(Me._sSSN, value) = false) Then
                Me.SendPropertyChanging
                Me._sSSN = value
                Me.SendPropertyChanged("sSSN")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncSSN", DbType:="VarChar(250)")>  _
    Public Property szEncSSN() As String
        Get
            Return Me._szEncSSN
        End Get
        Set
            If (String.Equals(Me._szEncSSN, value) = false) Then
                Me.SendPropertyChanging
                Me._szEncSSN = value
                Me.SendPropertyChanged("szEncSSN")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable, so an unset birth date is stored as NULL rather than Date.MinValue. A DateTime
    ''' column cannot hold dates before 1753, so such a value fails when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtBirthdate", DbType:="DateTime")>  _
    Public Property dtBirthdate() As System.Nullable(Of Date)
        Get
            Return Me._dtBirthdate
        End Get
        Set
            If (Me._dtBirthdate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtBirthdate = value
                Me.SendPropertyChanged("dtBirthdate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncBirthdate", DbType:="VarChar(250)")>  _
    Public Property szEncBirthdate() As String
        Get
            Return Me._szEncBirthdate
        End Get
        Set
            If (String.Equals(Me._szEncBirthdate, value) = false) Then
                Me.SendPropertyChanging
                Me._szEncBirthdate = value
                Me.SendPropertyChanged("szEncBirthdate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDriversLicenseNumber", DbType:="VarChar(50)")>  _
    Public Property szDriversLicenseNumber() As String
        Get
            Return Me._szDriversLicenseNumber
        End Get
        Set
            If (String.Equals(Me._szDriversLicenseNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szDriversLicenseNumber = value
                Me.SendPropertyChanged("szDriversLicenseNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncDriversLicenseNumber", DbType:="VarChar(250)")>  _
    Public Property szEncDriversLicenseNumber() As String
        Get
            Return Me._szEncDriversLicenseNumber
        End Get
        Set
            If (String.Equals(Me._szEncDriversLicenseNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szEncDriversLicenseNumber = value
                Me.SendPropertyChanged("szEncDriversLicenseNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDriversLicenseStateID", DbType:="Int")>  _
    Public Property lDriversLicenseStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lDriversLicenseStateID
        End Get
        Set
            If (Me._lDriversLicenseStateID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lDriversLicenseStateID = value
                Me.SendPropertyChanged("lDriversLicenseStateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDriversLicenseCountryID", DbType:="Int")>  _
    Public Property lDriversLicenseCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lDriversLicenseCountryID
        End Get
        Set
            If (Me._lDriversLicenseCountryID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lDriversLicenseCountryID = value
                Me.SendPropertyChanged("lDriversLicenseCountryID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL column mapped to a plain Integer, so a new entity that never sets it carries 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDebtorTypeID", DbType:="Int NOT NULL")>  _
    Public Property lDebtorTypeID() As Integer
        Get
            Return Me._lDebtorTypeID
        End Get
        Set
            If ((Me._lDebtorTypeID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lDebtorTypeID = value
                Me.SendPropertyChanged("lDebtorTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(30)")>  _
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set
            If (String.Equals(Me._szFirstName, value) = false) Then
                Me.SendPropertyChanging
                Me._szFirstName = value
                Me.SendPropertyChanged("szFirstName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMiddleName", DbType:="VarChar(30)")>  _
    Public Property szMiddleName() As String
        Get
            Return Me._szMiddleName
        End Get
        Set
            If (String.Equals(Me._szMiddleName, value) = false) Then
                Me.SendPropertyChanging
                Me._szMiddleName = value
                Me.SendPropertyChanged("szMiddleName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull is False, but the setter still accepts Nothing; nothing in this class enforces the
    ''' NOT NULL rule before submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40) NOT NULL", CanBeNull:=false)>  _
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set
            If (String.Equals(Me._szLastName, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastName = value
                Me.SendPropertyChanged("szLastName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as its own column. Nothing here builds it from the first, middle and last names, so
    ''' changing those leaves this value as it was.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set
            If (String.Equals(Me._szFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._szFullName = value
                Me.SendPropertyChanged("szFullName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No member of this class sets IsVersion or UpdateCheck. By LINQ to SQL's defaults, every
    ''' mapped column, this one included, is compared against its original value when an update is
    ''' submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Byte matches TinyInt, so values run from 0 to 255 and NULL is HasValue False.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")>
    Public Property bytGatewayCalled() As System.Nullable(Of Byte)
        Get
            Return Me._bytGatewayCalled
        End Get
        Set
            If (Me._bytGatewayCalled.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytGatewayCalled = value
                Me.SendPropertyChanged("bytGatewayCalled")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")>  _
    Public Property lGatewayType() As System.Nullable(Of Integer)
        Get
            Return Me._lGatewayType
        End Get
        Set
            If (Me._lGatewayType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lGatewayType = value
                Me.SendPropertyChanged("lGatewayType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Each setter calls this before assigning its field. A DataContext that sees the event copies
    ''' the entity's current values as the originals, so raising it after the assignment would
    ''' record the new value as the original. Overridable so a subclass can add work around the
    ''' notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' The check reads VB's hidden delegate field behind the event, so nothing is raised when
        ' no handler is attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called after the field is assigned, so handlers that read the property see the new value. A
    ''' fresh args object carries the name each time, unlike the shared changing args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps the same table and key as tblDebtor_ALL but is a separate type. A row loaded through each
''' class gives two unrelated objects, and an edit made on one is not seen on the other. Inserting
''' through this class sends only these four columns.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDebtor")>  _
Public Class tblDebtor_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same role as in tblDebtor_ALL: one shared, nameless changing args instance for every
    ''' notification raised by this class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _sDebtorID As String
    
    Private _sAssignmentID As String
    
    ''' <summary>
    ''' NOT NULL Int, so an unset new instance holds 0.
    ''' </summary>
    Private _lDebtorTypeID As Integer
    
    Private _szFullName As String
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Same key mapping as in tblDebtor_ALL: LINQ to SQL uses it to identify loaded rows and to
    ''' target updates and deletes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sDebtorID() As String
        Get
            Return Me._sDebtorID
        End Get
        Set
            ' Ordinal, Nothing-safe comparison; an unchanged key raises no events.
            If (String.Equals(Me._sDebtorID, value) = false) Then
                Me.SendPropertyChanging
                Me._sDebtorID = value
                Me.SendPropertyChanged("sDebtorID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            ' As for the key, the setter takes any string; the Char(36) NOT NULL limits are not
            ' checked here.
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDebtorTypeID", DbType:="Int NOT NULL")>  _
    Public Property lDebtorTypeID() As Integer
        Get
            Return Me._lDebtorTypeID
        End Get
        Set
            ' Plain Integer comparison; assigning the current value does nothing.
            If ((Me._lDebtorTypeID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lDebtorTypeID = value
                Me.SendPropertyChanged("lDebtorTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set
            ' Nothing-safe ordinal comparison; only a real change raises PropertyChanging, then
            ' PropertyChanged.
            If (String.Equals(Me._szFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._szFullName = value
                Me.SendPropertyChanged("szFullName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Must run before the field changes so a tracking DataContext can copy original values first;
    ''' raises with the shared nameless args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Raises the named change after assignment; skipped when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Gives the database name that attribute mapping uses for this context, for example when a
''' connection does not name one.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class DebtorAddress_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared by every instance that does not pass its own mapping source, so the metadata built
    ''' from the entity attributes is built once and reused.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
    
    ''' <summary>
    ''' Uses the shared attribute mapping with the configured connection string.
    ''' </summary>
    Public Sub New()
        ' This reads BrivaNoConnectionString from the application settings.
        MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The string is passed to DataContext unchanged; LINQ to SQL accepts either a connection
    ''' string or a database file path here.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Uses a connection the caller already holds, so the caller decides its lifetime; mapping
    ''' still comes from the shared attribute source.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' This parameter hides the shared field, so the caller's mapping source is used instead of the
    ''' attribute mapping, for example an XmlMappingSource.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Combines a caller-held connection with a caller-chosen mapping source; neither shared
    ''' default is used.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    

    ''' <summary>
    ''' Returns the context's Table(Of tblDebtorAddress_All). Queries written against it run only
    ''' when enumerated, and inserts or deletes made through it go to the database on SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblDebtorAddress_Alls() As Global.System.Data.Linq.Table(Of tblDebtorAddress_All)
        Get
            Return Me.GetTable(Of tblDebtorAddress_All)
        End Get
    End Property

End Class

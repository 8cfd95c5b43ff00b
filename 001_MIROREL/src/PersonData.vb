' These are LINQ to SQL mappings. Two entity classes mirror the dbo.tblPerson and
' dbo.tblPersonPhoneNumber tables, and two DataContext subclasses open connections and hand out
' typed tables. Each entity property setter follows the same order: compare with the stored value,
' raise PropertyChanging, write the private field, then raise PropertyChanged with the property
' name. A tracking DataContext relies on that sequence to learn which objects to include when
' SubmitChanges writes rows back. When rows are materialized, the ColumnAttribute Storage names
' let LINQ to SQL fill the private fields directly, so loading a row raises no events.
Imports System.Data.SqlClient
Imports System.Web.Configuration
Imports HelperLibrary
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

#Region "Insert/Update Person Data"
<Table(Name:="dbo.tblPerson")>
Partial Public Class tblPerson_ALL
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One instance is shared by every object of this class and reused for every PropertyChanging
    ''' raise, so setters allocate nothing for it. It carries an empty property name, so listeners
    ''' learn only that this object is about to change, not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' This field backs the primary key. LINQ to SQL writes it directly when reading a row because
    ''' the column's Storage names it.
    ''' </summary>
    Private _lPersonID As Integer

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable fields like this one map to nullable Int columns, where Nothing stands for database
    ''' NULL.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    Private _lCompanyID As System.Nullable(Of Integer)

    Private _lCompanyLocationID As System.Nullable(Of Integer)

    Private _lPersonTypeID As System.Nullable(Of Integer)

    ''' <summary>
    ''' The VarChar lengths in these string columns' DbType are enforced by the database, not by the
    ''' setters, which accept any length.
    ''' </summary>
    Private _szFirstName As String

    Private _szMiddleName As String

    ''' <summary>
    ''' Of all the string columns in this class, only this one is mapped NOT NULL, through CanBeNull
    ''' False on its property.
    ''' </summary>
    Private _szLastName As String

    ''' <summary>
    ''' No code in this class builds this value from the first, middle and last names; it is read
    ''' and written like any other column.
    ''' </summary>
    Private _szFullName As String

    Private _szJobTitle As String

    Private _szEmailAddress As String

    Private _szEmailAddress2 As String

    Private _szEmailAddress3 As String

    Private _szURLAddress As String

    Private _szIMAddress As String

    Private _szNote As String

    ''' <summary>
    ''' This is a TinyInt column, so stored values lie in 0 to 255, or NULL when the field is
    ''' Nothing.
    ''' </summary>
    Private _bytCompanyPerson As System.Nullable(Of Byte)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    ''' <summary>
    ''' None of these columns is filled in by this class; a value reaches the database only if a
    ''' caller sets the property before submitting.
    ''' </summary>
    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Nothing in the mapping marks this column with IsVersion or a custom UpdateCheck, so LINQ to
    ''' SQL treats it as an ordinary value column.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' The key is not flagged IsDbGenerated, so an inserted object sends whatever value the
    ''' property holds; an object created without setting it inserts 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPersonID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lPersonID() As Integer
        Get
            Return Me._lPersonID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held raises no event, so the tracker does not see a
            ' change. For example, setting 5 over 5 does nothing.
            If ((Me._lPersonID = value) _
                        = False) Then
                ' PropertyChanging must fire before the field is written so a tracking context can
                ' copy the original values first. If the order were swapped, the new value would
                ' be recorded as the original and the update would be missed.
                Me.SendPropertyChanging()
                Me._lPersonID = value
                Me.SendPropertyChanged("lPersonID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Non-nullable Integer columns compare with =, while the Nullable columns below use
            ' Equals so that Nothing can be compared.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two Nothing values as equal and Nothing as unequal to any
            ' value. So Nothing to Nothing raises nothing, while Nothing to 0 counts as a change.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOLID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>
    Public Property lCompanyLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCompanyLocationID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyLocationID = value
                Me.SendPropertyChanged("lCompanyLocationID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPersonTypeID", DbType:="Int")>
    Public Property lPersonTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lPersonTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPersonTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPersonTypeID = value
                Me.SendPropertyChanged("lPersonTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(25)")>
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares by ordinal,
            ' case-sensitive rules. Changing "Smith" to "smith", or Nothing to "", therefore
            ' counts as a change.
            If (String.Equals(Me._szFirstName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szFirstName = value
                Me.SendPropertyChanged("szFirstName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMiddleName", DbType:="VarChar(25)")>
    Public Property szMiddleName() As String
        Get
            Return Me._szMiddleName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szMiddleName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szMiddleName = value
                Me.SendPropertyChanged("szMiddleName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False says the column never holds NULL. Leaving this property as Nothing on a new
    ''' object makes the insert fail at the database's NOT NULL rule.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastName = value
                Me.SendPropertyChanged("szLastName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szFullName = value
                Me.SendPropertyChanged("szFullName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szJobTitle", DbType:="VarChar(50)")>
    Public Property szJobTitle() As String
        Get
            Return Me._szJobTitle
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szJobTitle, value) = False) Then
                Me.SendPropertyChanging()
                Me._szJobTitle = value
                Me.SendPropertyChanged("szJobTitle")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress", DbType:="VarChar(50)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress2", DbType:="VarChar(50)")>
    Public Property szEmailAddress2() As String
        Get
            Return Me._szEmailAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szEmailAddress2, value) = False) Then
                Me.SendPropertyChanging()
                Me._szEmailAddress2 = value
                Me.SendPropertyChanged("szEmailAddress2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress3", DbType:="VarChar(50)")>
    Public Property szEmailAddress3() As String
        Get
            Return Me._szEmailAddress3
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szEmailAddress3, value) = False) Then
                Me.SendPropertyChanging()
                Me._szEmailAddress3 = value
                Me.SendPropertyChanged("szEmailAddress3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szURLAddress", DbType:="VarChar(256)")>
    Public Property szURLAddress() As String
        Get
            Return Me._szURLAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szURLAddress, value) = False) Then
                Me.SendPropertyChanging()
                Me._szURLAddress = value
                Me.SendPropertyChanged("szURLAddress")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIMAddress", DbType:="VarChar(50)")>
    Public Property szIMAddress() As String
        Get
            Return Me._szIMAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIMAddress, value) = False) Then
                Me.SendPropertyChanging()
                Me._szIMAddress = value
                Me.SendPropertyChanged("szIMAddress")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At up to 4096 characters this is the widest column in the class, and like the others it is
    ''' not length-checked here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNote", DbType:="VarChar(4096)")>
    Public Property szNote() As String
        Get
            Return Me._szNote
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._szNote = value
                Me.SendPropertyChanged("szNote")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytCompanyPerson", DbType:="TinyInt")>
    Public Property bytCompanyPerson() As System.Nullable(Of Byte)
        Get
            Return Me._bytCompanyPerson
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytCompanyPerson.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytCompanyPerson = value
                Me.SendPropertyChanged("bytCompanyPerson")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Date values compare to the tick, so two times that differ by less than a second
            ' still count as a change.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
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
    ''' This is a SmallInt column held as a nullable Short, so values range from -32768 to 32767.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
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
    ''' A tracking DataContext listens to this event. Third-party handlers receive the shared
    ''' empty-name argument object.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' PropertyChanged handlers receive the name of the property that changed, unlike
    ''' PropertyChanging.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the delegate behind the event and is Nothing while no handler is
    ''' attached, for example on an object not tracked by any context. Derived classes can override
    ''' this method to add work before a change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, each call allocates new arguments so that the property
    ''' name travels to handlers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region

#Region "PersonPhoneNumber"
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>
Partial Public Class PersonPhoneNumber_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' The attribute mapping source is created once per class and shared by every instance, so
    ''' reading the mapping attributes is not repeated for each context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' Uses the BrivaNoConnectionString setting, while the placement context defaults to
    ''' BrivaNo_TestConnectionString. The two contexts therefore need not reach the same
    ''' database.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    ''' <summary>
    ''' Any connection string can be supplied, while the mapping still comes from the shared
    ''' attribute source.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The context works over the given connection instead of building one from a string, so it can
    ''' share a connection the caller already manages.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter has the same name as the shared field and hides it here, so the caller's
    ''' mapping source reaches the base class instead of the attribute source.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The returned table is the entry point for queries and for InsertOnSubmit and DeleteOnSubmit
    ''' on phone rows. Queries built on it run when they are enumerated.
    ''' </summary>
    Public ReadOnly Property tblPersonPhoneNumber_ALLs() As System.Data.Linq.Table(Of tblPersonPhoneNumber_ALL)
        Get
            Return Me.GetTable(Of tblPersonPhoneNumber_ALL)()
        End Get
    End Property
End Class

<Table(Name:="dbo.tblPersonPhoneNumber")>
Partial Public Class tblPersonPhoneNumber_ALL
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' As in the person class, this single shared argument object serves every PropertyChanging
    ''' raise from any phone-number object.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' The phone row's primary key is not flagged IsDbGenerated, so a new object inserts the value
    ''' it holds, or 0 if it was never set.
    ''' </summary>
    Private _lPersonPhoneNumberID As Integer

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    ''' <summary>
    ''' This key column is Int NOT NULL and non-nullable, so a new phone row always sends a value, 0
    ''' when it is left unset.
    ''' </summary>
    Private _lPersonID As Integer

    Private _lPhoneNumberTypeID As System.Nullable(Of Integer)

    ''' <summary>
    ''' The three phone fields below map to fixed-length Char columns, whose width the database
    ''' fixes.
    ''' </summary>
    Private _sCountryCode As String

    Private _sAreaCode As String

    Private _sPhoneNumber As String

    Private _szExtension As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPersonPhoneNumberID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lPersonPhoneNumberID() As Integer
        Get
            Return _lPersonPhoneNumberID
        End Get
        Set(ByVal value As Integer)
            ' This check works as in the person class: assigning the same key raises nothing and
            ' leaves the object unmodified.
            If ((_lPersonPhoneNumberID = value) _
                        = False) Then
                SendPropertyChanging()
                _lPersonPhoneNumberID = value
                SendPropertyChanged("lPersonPhoneNumberID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return _lOCID
        End Get
        Set(ByVal value As Integer)
            If ((_lOCID = value) _
                        = False) Then
                ' Here too the changing event fires before the write, so the tracker can capture
                ' the original value.
                SendPropertyChanging()
                _lOCID = value
                SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return _lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Here too Nothing equals Nothing and differs from any number, including 0.
            If (_lORID.Equals(value) = False) Then
                SendPropertyChanging()
                _lORID = value
                SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return _lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lOLID.Equals(value) = False) Then
                SendPropertyChanging()
                _lOLID = value
                SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPersonID", DbType:="Int NOT NULL")>
    Public Property lPersonID() As Integer
        Get
            Return _lPersonID
        End Get
        Set(ByVal value As Integer)
            If ((_lPersonID = value) _
                        = False) Then
                SendPropertyChanging()
                _lPersonID = value
                SendPropertyChanged("lPersonID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhoneNumberTypeID", DbType:="Int")>
    Public Property lPhoneNumberTypeID() As System.Nullable(Of Integer)
        Get
            Return _lPhoneNumberTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (_lPhoneNumberTypeID.Equals(value) = False) Then
                SendPropertyChanging()
                _lPhoneNumberTypeID = value
                SendPropertyChanged("lPhoneNumberTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(3) is fixed-length, so SQL Server pads shorter values with spaces. A "1" saved here
    ''' reads back as "1  ", and setting "1" again then compares unequal and marks the row changed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCountryCode", DbType:="Char(3)")>
    Public Property sCountryCode() As String
        Get
            Return _sCountryCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(_sCountryCode, value) = False) Then
                SendPropertyChanging()
                _sCountryCode = value
                SendPropertyChanged("sCountryCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same padding rule as the country code: a two-digit value returns with a trailing space after
    ''' a round trip.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAreaCode", DbType:="Char(3)")>
    Public Property sAreaCode() As String
        Get
            Return _sAreaCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(_sAreaCode, value) = False) Then
                SendPropertyChanging()
                _sAreaCode = value
                SendPropertyChanged("sAreaCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(7) NOT NULL combines padding with a required value. Leaving this Nothing on a new row
    ''' fails at the database, and a six-character value reads back with one trailing space.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhoneNumber", DbType:="Char(7) NOT NULL", CanBeNull:=False)>
    Public Property sPhoneNumber() As String
        Get
            Return _sPhoneNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(_sPhoneNumber, value) = False) Then
                SendPropertyChanging()
                _sPhoneNumber = value
                SendPropertyChanged("sPhoneNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar is not padded, so an extension reads back exactly as stored, unlike the Char columns
    ''' above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szExtension", DbType:="VarChar(10)")>
    Public Property szExtension() As String
        Get
            Return _szExtension
        End Get
        Set(ByVal value As String)
            If (String.Equals(_szExtension, value) = False) Then
                SendPropertyChanging()
                _szExtension = value
                SendPropertyChanged("szExtension")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return _dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Date comparison here follows the same rules as the person class: Nothing
            ' equals only Nothing, and dates compare to the tick.
            If (_dtLastSyncDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastSyncDate = value
                SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return _szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(_szInsertID, value) = False) Then
                SendPropertyChanging()
                _szInsertID = value
                SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return _dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtInsertDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtInsertDate = value
                SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return _szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(_szLastUpdateID, value) = False) Then
                SendPropertyChanging()
                _szLastUpdateID = value
                SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return _dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (_dtLastUpdateDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastUpdateDate = value
                SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return _iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' This SmallInt column is mapped with no IsVersion flag, as in the person class.
            If (_iConcurrencyID.Equals(value) = False) Then
                SendPropertyChanging()
                _iConcurrencyID = value
                SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' This checks the same way as the person class: with no handler attached, nothing is
        ' raised and the shared arguments go unused.
        If ((Me.PropertyChangingEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A fresh argument object carries the property name to handlers on every change.
        If ((Me.PropertyChangedEvent IsNot Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region

#Region "Placement Management"
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>
Partial Public Class PlacementManagement_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' The placement context keeps its own shared attribute mapping source, separate from the one
    ''' in the phone-number context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' Defaults to BrivaNo_TestConnectionString, unlike the phone-number context, which uses
    ''' BrivaNoConnectionString.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
    End Sub

    ''' <summary>
    ''' Callers can point this context at a database other than the one in the default setting.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' As in the phone-number context, the mappingSource parameter hides the shared field, so a
    ''' caller-supplied mapping replaces the attribute-based one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable selects the table from the mapping on tblPlacementManagement_All, read through this
    ''' context's mapping source.
    ''' </summary>
    Public ReadOnly Property tblPlacementManagement_Alls() As System.Data.Linq.Table(Of tblPlacementManagement_All)
        Get
            Return Me.GetTable(Of tblPlacementManagement_All)()
        End Get
    End Property
End Class
#End Region

' Maps four LINQ to SQL entity types onto SQL Server objects: one module-location table, two
' column sets of the same access table, and a view whose rows add user, e-mail and location
' columns to the access columns. A DataContext fills each property by writing the field named in
' its ColumnAttribute Storage, so loading rows skips the setters and raises no events. In the
' three table classes every setter compares old and new values, then calls SendPropertyChanging
' before writing the field and SendPropertyChanged after it, so a change tracker can record the
' original value before it is lost. The view class has neither a key nor notifications, so it only
' carries query results.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Each instance stands for one row of dbo.tblModuleLocation; the two interfaces let a DataContext
''' learn of edits through events instead of keeping a copy of every loaded object and comparing it
''' at submit time.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleLocation")>  _
Public Class tblModuleLocation_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging raise in
    ''' this class, so no object is allocated per edit; the name can stay empty because a listener
    ''' only needs to know that this object is about to change, not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the identity key; it stays 0 on a new object until an insert is submitted
    ''' and the database value is copied back into it.
    ''' </summary>
    Private _lModuleLocationID As Integer
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _lModuleID As Integer
    
    Private _lCompanyLocationID As Integer
    
    ''' <summary>
    ''' Nullable because the column allows NULL; Nothing here is stored as SQL NULL, whereas the
    ''' Integer fields above start at 0 on a new object and are sent as 0.
    ''' </summary>
    Private _lTotalUsers As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Backs a TinyInt NOT NULL column, so it can never be NULL and holds 0 until set.
    ''' </summary>
    Private _bytActivated As Byte
    
    Private _dtActivationDate As System.Nullable(Of Date)
    
    Private _dtRenewalDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Parameterless constructor, which LINQ to SQL needs in order to create objects when it
    ''' materializes query results.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert makes SubmitChanges leave this column out of the INSERT
    ''' and read the new identity back into _lModuleLocationID afterward, so callers should not set
    ''' it before inserting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleLocationID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lModuleLocationID() As Integer
        Get
            Return Me._lModuleLocationID
        End Get
        Set
            ' Assigning the value already held does nothing: no events fire and the object is not
            ' marked dirty; for example, setting 7 over 7 is skipped, while 7 over 8 raises both
            ' events.
            If ((Me._lModuleLocationID = value)  _
                        = false) Then
                ' The changing event must fire before the field is written; a tracker that listens
                ' to it copies the object's current values at that moment, and raising it after
                ' the assignment would record the new value as the original.
                Me.SendPropertyChanging
                Me._lModuleLocationID = value
                Me.SendPropertyChanged("lModuleLocationID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Plain NOT NULL Int column without generation or sync flags; what is saved is whatever the
    ''' caller set, 0 by default.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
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
    
    ''' <summary>
    ''' Shares its name with a column elsewhere but carries no Association attribute, so no
    ''' navigation property exists and related rows must be queried by this value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleID", DbType:="Int NOT NULL")>  _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set
            If ((Me._lModuleID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lModuleID = value
                Me.SendPropertyChanged("lModuleID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NOT NULL here, while the view class maps a column of the same name as nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")>  _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If ((Me._lCompanyLocationID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lCompanyLocationID = value
                Me.SendPropertyChanged("lCompanyLocationID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTotalUsers", DbType:="Int")>  _
    Public Property lTotalUsers() As System.Nullable(Of Integer)
        Get
            Return Me._lTotalUsers
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing against any number as
            ' different, so clearing 12 to Nothing raises both events, while Nothing over Nothing
            ' raises none.
            If (Me._lTotalUsers.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lTotalUsers = value
                Me.SendPropertyChanged("lTotalUsers")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt maps to Byte, so values are limited to 0 through 255 by the type itself.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytActivated", DbType:="TinyInt NOT NULL")>  _
    Public Property bytActivated() As Byte
        Get
            Return Me._bytActivated
        End Get
        Set
            If ((Me._bytActivated = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytActivated = value
                Me.SendPropertyChanged("bytActivated")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtActivationDate", DbType:="DateTime")>  _
    Public Property dtActivationDate() As System.Nullable(Of Date)
        Get
            Return Me._dtActivationDate
        End Get
        Set
            ' Nullable(Of Date).Equals compares ticks, so a new value that differs only by a
            ' millisecond still counts as a change and raises events.
            If (Me._dtActivationDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtActivationDate = value
                Me.SendPropertyChanged("dtActivationDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRenewalDate", DbType:="DateTime")>  _
    Public Property dtRenewalDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRenewalDate
        End Get
        Set
            ' Same guard as dtActivationDate; assigning Nothing to a set date is a change and is
            ' saved as NULL.
            If (Me._dtRenewalDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtRenewalDate = value
                Me.SendPropertyChanged("dtRenewalDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised through SendPropertyChanging by every setter; a DataContext attaches a handler here
    ''' when it begins tracking the object.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a derived entity can add work around each notification; the test reads the
    ''' hidden PropertyChangingEvent delegate field that VB creates for the event, so nothing is
    ''' raised while no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing event, this one carries the real property name, and a new args object is
    ''' created for each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps dbo.tblModuleLocationAccess with six of its columns; queries through this type select only
''' these, and inserts through it leave every unmapped column to the database.
''' tblModuleLocationAccess_All maps the same table with more columns.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleLocationAccess")>  _
Public Class tblModuleLocationAccess_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared per class, so this and the other classes' instances do not share one args object.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lModuleLocationAccessID As Integer
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _lModuleLocationID As Integer
    
    ''' <summary>
    ''' Byte for a TinyInt NOT NULL column; a new object carries 0 unless set.
    ''' </summary>
    Private _bytDelete As Byte
    
    ''' <summary>
    ''' Nullable, so an access row may be saved with no user value at all.
    ''' </summary>
    Private _lUserID As System.Nullable(Of Integer)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Same identity-key mapping as tblModuleLocation_List: left out of INSERT, read back after
    ''' SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleLocationAccessID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lModuleLocationAccessID() As Integer
        Get
            Return Me._lModuleLocationAccessID
        End Get
        Set
            ' The unchanged-value guard keeps a reassignment of the same key from marking the
            ' object dirty.
            If ((Me._lModuleLocationAccessID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lModuleLocationAccessID = value
                Me.SendPropertyChanged("lModuleLocationAccessID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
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
    
    ''' <summary>
    ''' Same name as the key of tblModuleLocation_List, but no Association attribute ties the two,
    ''' so queries must join on it explicitly.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleLocationID", DbType:="Int NOT NULL")>  _
    Public Property lModuleLocationID() As Integer
        Get
            Return Me._lModuleLocationID
        End Get
        Set
            If ((Me._lModuleLocationID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lModuleLocationID = value
                Me.SendPropertyChanged("lModuleLocationID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDelete", DbType:="TinyInt NOT NULL")>  _
    Public Property bytDelete() As Byte
        Get
            Return Me._bytDelete
        End Get
        Set
            ' Byte comparison with =, so only a differing value fires events; 0 over 0 is silent.
            If ((Me._bytDelete = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytDelete = value
                Me.SendPropertyChanged("bytDelete")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int")>  _
    Public Property lUserID() As System.Nullable(Of Integer)
        Get
            Return Me._lUserID
        End Get
        Set
            ' Nullable comparison: 5 over Nothing or Nothing over 5 both count as changes.
            If (Me._lUserID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same pattern as in tblModuleLocation_List: fires only when a handler is attached, before the
    ''' field changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Raised after the field is written, so handlers read the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps rows of dbo.ViewModuleLocationAccess; because no column is marked IsPrimaryKey, a
''' DataContext refuses to insert, update or delete through this type and does not cache its objects
''' by identity, so each query yields fresh instances.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewModuleLocationAccess")>  _
Public Class ViewModuleLocationAccess_All
    
    ''' <summary>
    ''' Carries the access key as read from the view; it has no identity or sync flags here.
    ''' </summary>
    Private _lModuleLocationAccessID As Integer
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _lModuleLocationID As Integer
    
    Private _bytAccessDelete As Byte
    
    ''' <summary>
    ''' String fields start as Nothing and stay so when the view returns NULL.
    ''' </summary>
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _lUserTypeID As Integer
    
    Private _szFullName As String
    
    ''' <summary>
    ''' Nullable(Of Byte) because this TinyInt column in the view allows NULL, unlike the NOT NULL
    ''' byte columns of the tables.
    ''' </summary>
    Private _bytUserDisabled As System.Nullable(Of Byte)
    
    Private _szEmailAddress As String
    
    Private _szUserTypeName As String
    
    Private _szLocationName As String
    
    ''' <summary>
    ''' Nullable here although the same-named column of tblModuleLocation_List is NOT NULL, so code
    ''' reading it from the view must handle Nothing.
    ''' </summary>
    Private _lCompanyLocationID As System.Nullable(Of Integer)
    
    Private _lUserID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Needed by LINQ to SQL to create an object for each row read from the view.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' No IsPrimaryKey or IsDbGenerated flags, so this is an ordinary read column here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleLocationAccessID", DbType:="Int NOT NULL")>  _
    Public Property lModuleLocationAccessID() As Integer
        Get
            Return Me._lModuleLocationAccessID
        End Get
        Set
            ' Setters in this class only guard and assign; with no notifications, the comparison
            ' just skips a redundant write.
            If ((Me._lModuleLocationAccessID = value)  _
                        = false) Then
                Me._lModuleLocationAccessID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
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
                Me._lOLID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleLocationID", DbType:="Int NOT NULL")>  _
    Public Property lModuleLocationID() As Integer
        Get
            Return Me._lModuleLocationID
        End Get
        Set
            If ((Me._lModuleLocationID = value)  _
                        = false) Then
                Me._lModuleLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytAccessDelete", DbType:="TinyInt NOT NULL")>  _
    Public Property bytAccessDelete() As Byte
        Get
            Return Me._bytAccessDelete
        End Get
        Set
            If ((Me._bytAccessDelete = value)  _
                        = false) Then
                Me._bytAccessDelete = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side: Nothing against Nothing is
            ' equal, Nothing against "" is not, and the comparison is ordinal and case sensitive,
            ' so "Abc" over "abc" is written.
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me._szInsertID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            ' Nothing compared with a date is unequal, so the write happens and the field becomes
            ' Nothing.
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NOT NULL Int in the view, so it is never Nothing and reads as a number for every row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>  _
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set
            If ((Me._lUserTypeID = value)  _
                        = false) Then
                Me._lUserTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set
            If (String.Equals(Me._szFullName, value) = false) Then
                Me._szFullName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytUserDisabled", DbType:="TinyInt")>  _
    Public Property bytUserDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set
            If (Me._bytUserDisabled.Equals(value) = false) Then
                Me._bytUserDisabled = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress", DbType:="VarChar(50)")>  _
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set
            If (String.Equals(Me._szEmailAddress, value) = false) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUserTypeName", DbType:="VarChar(50)")>  _
    Public Property szUserTypeName() As String
        Get
            Return Me._szUserTypeName
        End Get
        Set
            If (String.Equals(Me._szUserTypeName, value) = false) Then
                Me._szUserTypeName = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' CanBeNull:=false tells LINQ to SQL that this view column never holds NULL; the setter itself
    ''' still accepts Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
    Public Property lCompanyLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If (Me._lCompanyLocationID.Equals(value) = false) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int")>  _
    Public Property lUserID() As System.Nullable(Of Integer)
        Get
            Return Me._lUserID
        End Get
        Set
            ' Nullable guard as elsewhere; in this class it does nothing but skip the assignment.
            If (Me._lUserID.Equals(value) = false) Then
                Me._lUserID = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Full mapping of the table that tblModuleLocationAccess_List also maps, adding lORID, sync, audit
''' and concurrency columns; a row loaded through both types gives two separate objects whose edits
''' are tracked and submitted independently.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleLocationAccess")>  _
Public Class tblModuleLocationAccess_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared args with an empty name for every changing event raised by this class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lModuleLocationAccessID As Integer
    
    Private _lOCID As Integer
    
    ''' <summary>
    ''' Nullable, and mapped only in this class, so the _List type can neither read nor set it.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _lModuleLocationID As Integer
    
    Private _lUserID As System.Nullable(Of Integer)
    
    Private _bytDelete As Byte
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Short matches the SmallInt column; Nothing is stored as NULL.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Identity key read back after insert through AutoSync.OnInsert, the same as in the _List
    ''' mapping of this table.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleLocationAccessID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lModuleLocationAccessID() As Integer
        Get
            Return Me._lModuleLocationAccessID
        End Get
        Set
            If ((Me._lModuleLocationAccessID = value)  _
                        = false) Then
                ' Changing fires before the write so the original key value is captured.
                Me.SendPropertyChanging
                Me._lModuleLocationAccessID = value
                Me.SendPropertyChanged("lModuleLocationAccessID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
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
            ' Nullable comparison: 3 over Nothing is a change, Nothing over Nothing is not.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleLocationID", DbType:="Int NOT NULL")>  _
    Public Property lModuleLocationID() As Integer
        Get
            Return Me._lModuleLocationID
        End Get
        Set
            If ((Me._lModuleLocationID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lModuleLocationID = value
                Me.SendPropertyChanged("lModuleLocationID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int")>  _
    Public Property lUserID() As System.Nullable(Of Integer)
        Get
            Return Me._lUserID
        End Get
        Set
            If (Me._lUserID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The NOT NULL byte defaults to 0 on a new object, and that 0 is what an insert sends unless
    ''' set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDelete", DbType:="TinyInt NOT NULL")>  _
    Public Property bytDelete() As Byte
        Get
            Return Me._bytDelete
        End Get
        Set
            If ((Me._bytDelete = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytDelete = value
                Me.SendPropertyChanged("bytDelete")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable date; nothing in this class sets it, so callers supply its value.
    ''' </summary>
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
    
    ''' <summary>
    ''' Nothing here checks string length against the 50 declared in DbType.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' Shared String.Equals guard: "" over Nothing counts as a change and raises both
            ' events.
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
    
    ''' <summary>
    ''' The update audit columns are plain mapped columns; no code in this class fills them, so
    ''' whoever saves the row sets them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
    ''' No IsVersion flag, so LINQ to SQL neither increments nor specially checks this column; with
    ''' the default UpdateCheck and no version member, the original values of mapped columns, this
    ''' one included, go into the WHERE clause of each UPDATE.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            ' Nullable(Of Short) comparison: 1 over 1 is skipped, 2 over 1 raises both events.
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Fires only when a handler is attached, and always before the field is written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Reports the changed property's name after the field already holds the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

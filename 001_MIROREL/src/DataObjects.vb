' Three LINQ to SQL entity classes each map one table, and each property is a column backed by a
' private field named in the Column attribute's Storage setting. Every setter follows the same
' order. It compares the new value with the field and returns early when they match. Otherwise it
' raises PropertyChanging before assigning, then PropertyChanged with the property's name. A
' DataContext tracking these objects can use the PropertyChanging notice to keep the original
' values before the first edit, so a setter that skips SendPropertyChanging can leave that edit
' out of SubmitChanges.
Imports System.ServiceModel
Imports Utility
Imports System.Data.SqlClient
Imports System.Data
Imports HelperLibrary

''' <summary>
''' Maps four columns of dbo.tblValidPhotoInstruction; any other columns of that table are neither
''' read nor written through this class.
''' </summary>
<Data.Linq.Mapping.Table(Name:="dbo.tblValidPhotoInstruction")>
Public Class tblValidPhotoInstruction_ListBox
    Implements System.ComponentModel.INotifyPropertyChanged
    Implements System.ComponentModel.INotifyPropertyChanging

    Private _lPhotoInstructionID As Integer
    ''' <summary>
    ''' The database assigns this key as an identity, and AutoSync.OnInsert makes LINQ to SQL copy
    ''' the generated value back into _lPhotoInstructionID after an insert is submitted, so a value
    ''' set here before inserting is replaced.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_lPhotoInstructionID", AutoSync:=Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lPhotoInstructionID() As Integer
        Get
            Return Me._lPhotoInstructionID
        End Get
        Set(ByVal value As Integer)
            ' Equal values skip both events, so assigning the current value again does not make a
            ' tracked entity look modified.
            If Not (Me._lPhotoInstructionID = value) Then
                ' Raised before the field changes so a listener still sees the old value when the
                ' event fires.
                Me.SendPropertyChanging()
                Me._lPhotoInstructionID = value
                Me.SendPropertyChanged("lPhotoInstructionID")
            End If
        End Set
    End Property

    Private _lArchiveTypeID As Integer
    <Data.Linq.Mapping.Column(Storage:="_lArchiveTypeID", DbType:="Int NOT NULL")>
    Public Property lArchiveTypeID() As Integer
        Get
            Return Me._lArchiveTypeID
        End Get
        Set(ByVal value As Integer)
            If Not (Me._lArchiveTypeID = value) Then
                Me.SendPropertyChanging()
                Me._lArchiveTypeID = value
                Me.SendPropertyChanged("lArchiveTypeID")
            End If
        End Set
    End Property

    Private _szPhotoInstructions As String
    ''' <summary>
    ''' No CanBeNull:=False here, so Nothing is a valid value and maps to NULL.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_szPhotoInstructions", DbType:="VarChar(256)")>
    Public Property szPhotoInstructions() As String
        Get
            Return Me._szPhotoInstructions
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing. Nothing
            ' and "" count as different, and the comparison is ordinal, so a change only in letter
            ' case still raises both events.
            If (String.Equals(Me._szPhotoInstructions, value) = False) Then
                Me.SendPropertyChanging()
                Me._szPhotoInstructions = value
                Me.SendPropertyChanged("szPhotoInstructions")
            End If
        End Set
    End Property

    Private _iSequence As Short
    ''' <summary>
    ''' Short matches SmallInt, so the sequence is limited to -32768 through 32767.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If Not (Me._iSequence = value) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both events are declared as plain events, so handlers are held by this instance and fire in
    ''' the order they were added.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic declares for the
        ' PropertyChanging event. When no handler is attached it is Nothing, and nothing is
        ' raised.
        If (Not (PropertyChangingEvent) Is Nothing) Then
            ' Passes the shared args whose PropertyName is empty, so a PropertyChanging handler
            ' learns that this object is about to change but not which property.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Shared by every instance of the class. Its PropertyName cannot be altered after
    ''' construction, so one object serves every PropertyChanging call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Same guard as SendPropertyChanging, here on the hidden delegate behind PropertyChanged.
        If (Not (PropertyChangedEvent) Is Nothing) Then
            ' A fresh args object carries the name the setter passes. The names are string
            ' literals, so renaming a property also means editing the literal in its setter, or
            ' bound listeners will watch a name that never fires.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps every column this class declares for dbo.tblValidPlacementLevel. The same setter-and-event
''' pattern as the class above repeats here with its own copies of the events and helpers.
''' </summary>
<Data.Linq.Mapping.Table(Name:="dbo.tblValidPlacementLevel")>
Public Class tblValidPlacementLevel_All
    Implements System.ComponentModel.INotifyPropertyChanged
    Implements System.ComponentModel.INotifyPropertyChanging

    Private _lPlacementLevelID As Integer
    ''' <summary>
    ''' Primary key without IsDbGenerated, so the caller must set a unique value before insert. Two
    ''' tracked objects with the same key in one DataContext conflict.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_lPlacementLevelID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lPlacementLevelID() As Integer
        Get
            Return Me._lPlacementLevelID
        End Get
        Set(ByVal value As Integer)
            If Not (Me._lPlacementLevelID = value) Then
                Me.SendPropertyChanging()
                Me._lPlacementLevelID = value
                Me.SendPropertyChanged("lPlacementLevelID")
            End If
        End Set
    End Property

    Private _lLenderPlacementLevel As Integer
    <Data.Linq.Mapping.Column(Storage:="_lLenderPlacementLevel", DbType:="Int NOT NULL")>
    Public Property lLenderPlacementLevel() As Integer
        Get
            Return Me._lLenderPlacementLevel
        End Get
        Set(ByVal value As Integer)
            If Not (Me._lLenderPlacementLevel = value) Then
                Me.SendPropertyChanging()
                Me._lLenderPlacementLevel = value
                Me.SendPropertyChanged("lLenderPlacementLevel")
            End If
        End Set
    End Property

    Private _szPlacementLevelName As String
    ''' <summary>
    ''' CanBeNull:=False tells LINQ to SQL the column rejects NULL, but the setter below still
    ''' accepts Nothing without complaint.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_szPlacementLevelName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szPlacementLevelName() As String
        Get
            Return Me._szPlacementLevelName
        End Get
        Set(ByVal value As String)
            ' Same static comparison as the other string setters, so a Nothing field does not
            ' throw here.
            If (String.Equals(Me._szPlacementLevelName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szPlacementLevelName = value
                Me.SendPropertyChanged("szPlacementLevelName")
            End If
        End Set
    End Property

    Private _lCompanyID As Integer
    ''' <summary>
    ''' Stored as a plain Int with no association attribute, so no related object is loaded through
    ''' this property.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As Integer)
            If Not (Me._lCompanyID = value) Then
                Me.SendPropertyChanging()
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    Private _iSequence As Short
    ''' <summary>
    ''' A SmallInt like the sequence in the photo instruction class, with the same Short range.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If Not (Me._iSequence = value) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Private _dtLastSyncDate As Nullable(Of Date)
    ''' <summary>
    ''' Nullable(Of Date) lets the DateTime column hold NULL, and HasValue is False for that case.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Nullable.Equals treats two empty values as equal and an empty value against a date
            ' as unequal, so setting Nothing over Nothing raises no events.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    Private _szInsertID As String
    ''' <summary>
    ''' Nothing in this class fills szInsertID, dtInsertDate, szLastUpdateID or dtLastUpdateDate.
    ''' Whatever code creates or edits the object has to set them.
    ''' </summary>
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

    Private _dtInsertDate As Nullable(Of Date)
    <Data.Linq.Mapping.Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' Comparison works as in dtLastSyncDate; two dates that differ only in ticks still
            ' count as a change.
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    Private _szLastUpdateID As String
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

    Private _dtLastUpdateDate As Nullable(Of Date)
    <Data.Linq.Mapping.Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    Private _iConcurrencyID As Nullable(Of Short)
    ''' <summary>
    ''' No IsVersion or UpdateCheck setting, so LINQ to SQL treats this as an ordinary nullable
    ''' column and does not increment it on submit.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' With Nothing on one side and 0 on the other, Equals is False, so changing NULL to
            ' zero raises both events.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Each class has its own events and helpers. Overriding these Protected Overridable subs
        ' in a subclass changes notification for every property of that class only.
        If (Not (PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A separate shared instance for this class, built the same way and never changed.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (PropertyChangedEvent) Is Nothing) Then
            ' Raised after the field is assigned, so a handler reading the property sees the new
            ' value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps the columns of dbo.tblValidPlatformID declared below. It has the same last-sync, insert,
''' update and concurrency columns as tblValidPlacementLevel_All but no company, level or sequence
''' column.
''' </summary>
<Data.Linq.Mapping.Table(Name:="dbo.tblValidPlatformID")>
Public Class tblValidPlatformID_All
    Implements System.ComponentModel.INotifyPropertyChanged
    Implements System.ComponentModel.INotifyPropertyChanging

    Private _lValidPlatformID As Integer
    ''' <summary>
    ''' Key supplied by the caller rather than the database, as with lPlacementLevelID.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_lValidPlatformID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lValidPlatformID() As Integer
        Get
            Return Me._lValidPlatformID
        End Get
        Set(ByVal value As Integer)
            If Not (Me._lValidPlatformID = value) Then
                Me.SendPropertyChanging()
                Me._lValidPlatformID = value
                Me.SendPropertyChanged("lValidPlatformID")
            End If
        End Set
    End Property

    Private _szPlatformName As String
    ''' <summary>
    ''' Declared non-null like szPlacementLevelName, with the same gap: the setter itself does not
    ''' refuse Nothing.
    ''' </summary>
    <Data.Linq.Mapping.Column(Storage:="_szPlatformName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szPlatformName() As String
        Get
            Return Me._szPlatformName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPlatformName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szPlatformName = value
                Me.SendPropertyChanged("szPlatformName")
            End If
        End Set
    End Property

    Private _dtLastSyncDate As Nullable(Of Date)
    <Data.Linq.Mapping.Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            ' An empty-versus-empty match skips the events; any difference, including empty to a
            ' date, raises them.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    Private _szInsertID As String
    <Data.Linq.Mapping.Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            ' A null-tolerant string comparison, so clearing the field to Nothing raises the
            ' events only when it held a value.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    Private _dtInsertDate As Nullable(Of Date)
    <Data.Linq.Mapping.Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    Private _szLastUpdateID As String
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

    Private _dtLastUpdateDate As Nullable(Of Date)
    <Data.Linq.Mapping.Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same shape as in tblValidPlacementLevel_All: a nullable SmallInt with no version mapping.
    ''' </summary>
    Private _iConcurrencyID As Nullable(Of Short)
    <Data.Linq.Mapping.Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Ordinary value comparison on Nullable(Of Short); the events fire only when the value
            ' or its presence changes.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Skipped when no listener is attached, so an untracked object that nobody binds to raises
        ' nothing.
        If (Not (PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' One instance per class, shared by every tblValidPlatformID_All object.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (PropertyChangedEvent) Is Nothing) Then
            ' Carries the literal name from the setter, which must match the property name for
            ' data binding to refresh the right field.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

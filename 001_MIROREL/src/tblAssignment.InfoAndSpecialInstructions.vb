''' <summary>
''' Maps rows of the dbo.tblAssignment table to objects for LINQ to SQL through two entity classes:
''' one carries the assignment's account, client, status, date and flag columns, and one carries
''' only the key, the identity and the special-instructions text. Every property setter follows the
''' same order: compare the new value with the stored one, and only when they differ raise
''' PropertyChanging, store the value, then raise PropertyChanged with the property's name. A
''' DataContext that tracks these objects listens to PropertyChanging to copy the original values
''' before the first change, which is how SubmitChanges later knows which columns to write. Both
''' classes share the primary key sAssignmentID and the server-generated lAssignmentIdentity, so
''' either can be loaded or saved against the same row.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignment")> _
Public Class tblAssignment_Info
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared, read-only-in-practice argument object is reused for every PropertyChanging
    ''' event, because the property name is never passed for that event and allocating a new one on
    ''' each set would add nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sAssignmentID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable because the mapped column allows NULL, unlike lOCID and lOLID beside it; a database
    ''' NULL arrives here as Nothing rather than 0.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    ''' <summary>
    ''' Filled by the database on insert rather than by callers; see the mapping on
    ''' lAssignmentIdentity.
    ''' </summary>
    Private _lAssignmentIdentity As Integer

    Private _szClientAccountNumber As String

    Private _szEncClientAccountNumber As String

    Private _lClientCompanyID As Integer

    Private _lClientLocationID As Integer

    Private _szLegalOwnerAccountNumber As String

    Private _dtAssignmentDate As Date

    Private _lAssignmentStatusID As Integer

    Private _dtAssignmentStatusDate As Date

    Private _lAssignmentTypeID As Integer

    Private _bytDispatchedFlag As System.Nullable(Of Byte)

    Private _dtDispatchedDate As System.Nullable(Of Date)

    Private _szAcceptedBy As String

    Private _dtAcceptedDate As System.Nullable(Of Date)

    Private _dtAssignmentUpdateDate As System.Nullable(Of Date)

    Private _bytVoidFlag As System.Nullable(Of Byte)

    Private _bytDeleteFlag As System.Nullable(Of Byte)

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _bytGatewayCalled As System.Nullable(Of Byte)

    Private _lIRepoClientCompanyID As System.Nullable(Of Integer)

    Private _lIRepoClientLocationID As System.Nullable(Of Integer)

    Private _bytLPRFlag As System.Nullable(Of Byte)

    Private _lint1 As System.Nullable(Of Integer)

    Private _lint2 As System.Nullable(Of Integer)

    Private _szLegalOwnerName As String

    ''' <summary>
    ''' Byte? is the same type as System.Nullable(Of Byte) used by the other flag fields, so the
    ''' comparison in its setter behaves the same way.
    ''' </summary>
    Private _bytPositiveResolution As Byte?

    ''' <summary>
    ''' Fields start at their type defaults: Nothing for strings and nullables, 0 for integers and
    ''' Date.MinValue for dates. A new object inserted without setting dtAssignmentDate or
    ''' dtAssignmentStatusDate would send Date.MinValue to a DateTime NOT NULL column, which lies
    ''' below the SQL Server datetime range.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The primary key is what LINQ to SQL uses to find the row on update and delete and to match
    ''' loaded objects in its identity cache. Char(36) is fixed-length, so a shorter value is
    ''' space-padded by the server and will not be String.Equals to the unpadded string once read
    ''' back.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sAssignmentID As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, so Nothing to Nothing
            ' raises no events while Nothing to an empty string does; the comparison is ordinal
            ' and case-sensitive, so "ab" to "AB" counts as a change.
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                ' Raised before the field is overwritten so a tracking DataContext can snapshot
                ' the still-unchanged original value; reversing these two lines would make the
                ' tracker record the new value as the original.
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                ' The name string must match the property name exactly; bindings and listeners
                ' that filter on it would miss a misspelled name with no error.
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the WHERE clause of generated UPDATE statements,
    ''' so a value changed in the database since loading does not cause a conflict and is simply
    ''' overwritten.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lOCID As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Plain integer equality; setting the value it already holds raises no events and
            ' leaves the object unmarked as changed.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int without NOT NULL, hence the Nullable(Of Integer) property type.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lORID As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing as different from any
            ' number, so changing Nothing to 0 raises both events and is later written as a
            ' change.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lOLID As Integer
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
    ''' IsDbGenerated leaves this column out of the INSERT so the server's IDENTITY assigns it, and
    ''' AutoSync.Always makes LINQ to SQL read the generated or current value back into the object
    ''' after each insert and update. It is not the key; sAssignmentID is.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lAssignmentIdentity As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set
            ' Setting it by hand changes only the object; because the column is server-generated,
            ' the assigned value is not what identifies or inserts the row.
            If ((Me._lAssignmentIdentity = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentIdentity = value
                Me.SendPropertyChanged("lAssignmentIdentity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) length is not checked here; an over-long string is only rejected when the
    ''' database receives it during SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szClientAccountNumber", DbType:="VarChar(50)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property szClientAccountNumber As String
        Get
            Return Me._szClientAccountNumber
        End Get
        Set
            If (String.Equals(Me._szClientAccountNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szClientAccountNumber = value
                Me.SendPropertyChanged("szClientAccountNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A separate, wider VarChar(128) column from szClientAccountNumber; nothing in this class
    ''' keeps the two in step, so callers that change one must set the other themselves.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEncClientAccountNumber", DbType:="VarChar(128)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property szEncClientAccountNumber As String
        Get
            Return Me._szEncClientAccountNumber
        End Get
        Set
            If (String.Equals(Me._szEncClientAccountNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szEncClientAccountNumber = value
                Me.SendPropertyChanged("szEncClientAccountNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL Int mapped to a non-nullable Integer, so an unset value is stored as 0 rather than
    ''' NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lClientCompanyID As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set
            If ((Me._lClientCompanyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lClientCompanyID = value
                Me.SendPropertyChanged("lClientCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lClientLocationID As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set
            If ((Me._lClientLocationID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lClientLocationID = value
                Me.SendPropertyChanged("lClientLocationID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLegalOwnerAccountNumber", DbType:="VarChar(50)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property szLegalOwnerAccountNumber As String
        Get
            Return Me._szLegalOwnerAccountNumber
        End Get
        Set
            If (String.Equals(Me._szLegalOwnerAccountNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szLegalOwnerAccountNumber = value
                Me.SendPropertyChanged("szLegalOwnerAccountNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DateTime NOT NULL maps to a non-nullable Date; see the constructor for what an unset value
    ''' means on insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentDate", DbType:="DateTime NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property dtAssignmentDate As Date
        Get
            Return Me._dtAssignmentDate
        End Get
        Set
            ' Date equality compares ticks only, so two values with the same ticks but different
            ' Kind count as equal and raise no events.
            If ((Me._dtAssignmentDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._dtAssignmentDate = value
                Me.SendPropertyChanged("dtAssignmentDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The status and its date are separate columns; setting one does not update the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lAssignmentStatusID As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set
            If ((Me._lAssignmentStatusID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property dtAssignmentStatusDate As Date
        Get
            Return Me._dtAssignmentStatusDate
        End Get
        Set
            If ((Me._dtAssignmentStatusDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._dtAssignmentStatusDate = value
                Me.SendPropertyChanged("dtAssignmentStatusDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lAssignmentTypeID As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set
            If ((Me._lAssignmentTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, range 0 to 255, and the column allows NULL, so this holds three
    ''' states: Nothing, 0 and any other byte.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDispatchedFlag", DbType:="TinyInt", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property bytDispatchedFlag As System.Nullable(Of Byte)
        Get
            Return Me._bytDispatchedFlag
        End Get
        Set
            ' Nothing and 0 are different here, so clearing a 0 flag to Nothing is recorded as a
            ' change.
            If (Me._bytDispatchedFlag.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDispatchedFlag = value
                Me.SendPropertyChanged("bytDispatchedFlag")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtDispatchedDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property dtDispatchedDate As System.Nullable(Of Date)
        Get
            Return Me._dtDispatchedDate
        End Get
        Set
            If (Me._dtDispatchedDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtDispatchedDate = value
                Me.SendPropertyChanged("dtDispatchedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAcceptedBy", DbType:="VarChar(50)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property szAcceptedBy As String
        Get
            Return Me._szAcceptedBy
        End Get
        Set
            If (String.Equals(Me._szAcceptedBy, value) = false) Then
                Me.SendPropertyChanging
                Me._szAcceptedBy = value
                Me.SendPropertyChanged("szAcceptedBy")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so an assignment with no accepted date keeps Nothing rather than Date.MinValue.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAcceptedDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property dtAcceptedDate As System.Nullable(Of Date)
        Get
            Return Me._dtAcceptedDate
        End Get
        Set
            If (Me._dtAcceptedDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtAcceptedDate = value
                Me.SendPropertyChanged("dtAcceptedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property dtAssignmentUpdateDate As System.Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set
            If (Me._dtAssignmentUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtAssignmentUpdateDate = value
                Me.SendPropertyChanged("dtAssignmentUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same TinyInt pattern as bytDispatchedFlag; the class itself never reads or acts on this
    ''' value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytVoidFlag", DbType:="TinyInt", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property bytVoidFlag As System.Nullable(Of Byte)
        Get
            Return Me._bytVoidFlag
        End Get
        Set
            If (Me._bytVoidFlag.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytVoidFlag = value
                Me.SendPropertyChanged("bytVoidFlag")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleteFlag", DbType:="TinyInt", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property bytDeleteFlag As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleteFlag
        End Get
        Set
            If (Me._bytDeleteFlag.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDeleteFlag = value
                Me.SendPropertyChanged("bytDeleteFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Not server-generated in this mapping, so it holds whatever the caller or the loaded row
    ''' supplies.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property dtInsertDate As System.Nullable(Of Date)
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property dtLastUpdateDate As System.Nullable(Of Date)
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
    ''' Nullable TinyInt flag with the same three-state Nothing, 0 and non-zero behaviour as the
    ''' other byte flags.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property bytGatewayCalled As System.Nullable(Of Byte)
        Get
            Return Me._bytGatewayCalled
        End Get
        Set
            If (Me._bytGatewayCalled.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytGatewayCalled = value
                Me.SendPropertyChanged("bytGatewayCalled")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int columns, so Nothing here is a stored NULL and not a zero ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientCompanyID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lIRepoClientCompanyID As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientCompanyID
        End Get
        Set
            If (Me._lIRepoClientCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lIRepoClientCompanyID = value
                Me.SendPropertyChanged("lIRepoClientCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoClientLocationID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lIRepoClientLocationID As System.Nullable(Of Integer)
        Get
            Return Me._lIRepoClientLocationID
        End Get
        Set
            If (Me._lIRepoClientLocationID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lIRepoClientLocationID = value
                Me.SendPropertyChanged("lIRepoClientLocationID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLPRFlag", DbType:="TinyInt", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property bytLPRFlag As System.Nullable(Of Byte)
        Get
            Return Me._bytLPRFlag
        End Get
        Set
            If (Me._bytLPRFlag.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytLPRFlag = value
                Me.SendPropertyChanged("bytLPRFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column excluded from conflict checks like the other non-key columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint1", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lint1 As System.Nullable(Of Integer)
        Get
            Return Me._lint1
        End Get
        Set
            If (Me._lint1.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lint1 = value
                Me.SendPropertyChanged("lint1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint2", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lint2 As System.Nullable(Of Integer)
        Get
            Return Me._lint2
        End Get
        Set
            If (Me._lint2.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lint2 = value
                Me.SendPropertyChanged("lint2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same VarChar(50) limit as the account-number columns; the explicit parentheses on the calls
    ''' below do not change behaviour.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLegalOwnerName", DbType:="VarChar(50)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property szLegalOwnerName As String
        Get
            Return Me._szLegalOwnerName
        End Get
        Set
            If (String.Equals(Me._szLegalOwnerName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLegalOwnerName = value
                Me.SendPropertyChanged("szLegalOwnerName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike every other non-key column in this class, this mapping leaves UpdateCheck at its
    ''' default of Always, so the loaded value is placed in the UPDATE's WHERE clause; if the row's
    ''' value changed in the database since loading, SubmitChanges reports a change conflict instead
    ''' of overwriting it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPositiveResolution", DbType:="TinyInt")>
    Public Property bytPositiveResolution As Byte?
        Get
            Return Me._bytPositiveResolution
        End Get
        Set(value As Byte?)
            ' Compared with Nullable.Equals, so Nothing versus 0 counts as a change here too.
            If (Me._bytPositiveResolution.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytPositiveResolution = value
                Me.SendPropertyChanged("bytPositiveResolution")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A DataContext tracking this object subscribes here to learn that a property is about to
    ''' change; handlers receive the shared argument with an empty name.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after each successful value change with the property's name, for bindings and other
    ''' listeners.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can extend or replace the notification; every setter calls it
    ''' before overwriting its field.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the
        ' PropertyChanging event; it is Nothing while no handler is attached, so nothing is raised
        ' then.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            ' Passes the shared empty-name argument, so handlers cannot tell which property is
            ' changing from this event alone.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Takes the property name from the setter so listeners can tell which value changed; called
    ''' only after the field already holds the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            ' A new argument object is built per call because each carries a different property
            ' name, unlike the shared one used for PropertyChanging.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' A second, narrow entity over the same dbo.tblAssignment table that carries only the key,
''' identity and special-instructions columns, so that text can be read and saved without loading or
''' writing the wider column set. It is tracked as its own type, so a change saved through it is not
''' reflected in an already loaded tblAssignment_Info object for the same row until that object is
''' reloaded.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignment")> _
Public Class tblAssignment_SpecialInstructions
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A separate shared instance from the one in tblAssignment_Info, used the same way for every
    ''' PropertyChanging event of this class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sAssignmentID As String

    Private _lAssignmentIdentity As Integer

    ''' <summary>
    ''' Holds the only non-key column this class writes back.
    ''' </summary>
    Private _szSpecialInstructions As String

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Same key mapping as in tblAssignment_Info, so both classes locate the same row by the same
    ''' sAssignmentID value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)> _
    Public Property sAssignmentID As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            ' Ordinal, case-sensitive comparison that treats two Nothing values as equal, as in
            ' the other class.
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Server-generated and read back after insert and update, as in tblAssignment_Info; this class
    ''' does not use it to locate the row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property lAssignmentIdentity As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set
            ' Integer equality; an unchanged value raises no events.
            If ((Me._lAssignmentIdentity = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentIdentity = value
                Me.SendPropertyChanged("lAssignmentIdentity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(1024) length is not enforced here; longer text fails only when the database receives
    ''' it. UpdateCheck.Never means a concurrent edit to this text is overwritten rather than
    ''' reported as a conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSpecialInstructions", DbType:="VarChar(1024)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property szSpecialInstructions As String
        Get
            Return Me._szSpecialInstructions
        End Get
        Set
            ' Nothing and an empty string differ here, so replacing one with the other is recorded
            ' as a change and written back.
            If (String.Equals(Me._szSpecialInstructions, value) = false) Then
                Me.SendPropertyChanging
                Me._szSpecialInstructions = value
                Me.SendPropertyChanged("szSpecialInstructions")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before each field is overwritten so a tracking DataContext can keep the original
    ''' value; it does nothing while no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after each change with the property name the setter passes; it does nothing while no
    ''' handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

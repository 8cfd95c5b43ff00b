' Maps rows of the dbo.tblIncident table to two LINQ to SQL entity classes. tblIncident_Info
' covers 20 of the table's columns, and tblIncident_All covers those same 20 plus 5 more. A
' DataContext loads rows by writing the private Storage fields directly. Application code changes
' values through the property setters. Each setter skips the work when the new value equals the
' current one. Otherwise it raises PropertyChanging, stores the value, then raises PropertyChanged
' with the property's name, so change trackers and bound UI see every real edit in that order.
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Narrower view of dbo.tblIncident: the table columns it leaves out do not appear in the SELECT,
''' INSERT or UPDATE statements LINQ to SQL builds for this type. Its sIncidentID key matches
''' tblIncident_All, so both classes point at the same row for a given ID.
''' </summary>
<Table(Name:="dbo.tblIncident")> _
Public Class tblIncident_Info
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance is reused for every PropertyChanging event, because its content never
    ''' changes. Its property name is empty, so listeners learn that something will change but not
    ''' which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing fields named in each Column attribute's Storage. LINQ to SQL fills them directly
    ''' when it loads a row, so loading fires no change events; only the public setters do.
    ''' </summary>
    Private _sIncidentID As String

    ''' <summary>
    ''' A non-nullable Integer: a new instance holds 0 here until it is assigned, and 0 is what gets
    ''' written for this NOT NULL column if nothing sets it.
    ''' </summary>
    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

    ''' <summary>
    ''' Nullable fields start as Nothing and map to SQL NULL; Nothing and 0 are distinct values
    ''' here.
    ''' </summary>
    Private _lIncidentPartyInvolvedID As System.Nullable(Of Integer)

    Private _lVehicleDamaged As System.Nullable(Of Integer)

    Private _szVehicleDamageSummary As String

    Private _lPropertyDamaged As System.Nullable(Of Integer)

    Private _szPropertyDamageSummary As String

    Private _lViolentAct As System.Nullable(Of Integer)

    Private _szViolentActSummary As String

    Private _lPoliceInvolved As System.Nullable(Of Integer)

    Private _szPoliceInvolvedSummary As String

    Private _szAgentFirstName As String

    Private _szAgentLastName As String

    Private _lReportingUsersID As System.Nullable(Of Integer)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szIncidentSummary As String

    Private _dtIncidentDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Adds nothing beyond the base constructor, so every field keeps its type default: Nothing for
    ''' strings, dates and nullables, 0 for the two Integer columns.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Primary key: LINQ to SQL uses this value to identify the row in updates and deletes, and to
    ''' match an entity to the row it came from. Changing it on an entity that is already tracked
    ''' changes which row the entity stands for.
    ''' </summary>
    <Column(Storage:="_sIncidentID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sIncidentID() As String
        Get
            Return Me._sIncidentID
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals is ordinal and accepts Nothing on either side. Nothing against
            ' Nothing counts as equal, so no events fire. Nothing against "" counts as different,
            ' so both events fire.
            If (String.Equals(Me._sIncidentID, value) = False) Then
                ' PropertyChanging is raised before the field is assigned so a listener still sees
                ' the old value. LINQ to SQL's change tracker relies on this ordering to capture
                ' the original state; assigning first would hide the prior value from it.
                Me.SendPropertyChanging()
                Me._sIncidentID = value
                Me.SendPropertyChanged("sIncidentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The database column rejects NULL, and the Integer type cannot hold Nothing, so this property
    ''' always has a value to send.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer comparison. For example, setting 5 when the field already holds 5
            ' leaves the events unraised and the entity not marked as changed.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(36) is fixed width, so a shorter string comes back from the database padded with
    ''' trailing spaces to 36 characters. The ordinal comparison in the setter then treats the
    ''' padded and unpadded forms as different values.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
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

    ''' <summary>
    ''' Nullable column with no NOT NULL constraint, so Nothing is both the default for a new entity
    ''' and a legal value to store.
    ''' </summary>
    <Column(Storage:="_lIncidentPartyInvolvedID", DbType:="Int")> _
    Public Property lIncidentPartyInvolvedID() As System.Nullable(Of Integer)
        Get
            Return Me._lIncidentPartyInvolvedID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable(Of Integer).Equals treats two Nothing values as equal and compares the
            ' numbers when both have values. For example, with the field at Nothing, setting
            ' Nothing is skipped, while setting 0 raises both events and is saved as 0 instead of
            ' NULL.
            If (Me._lIncidentPartyInvolvedID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lIncidentPartyInvolvedID = value
                Me.SendPropertyChanged("lIncidentPartyInvolvedID")
            End If
        End Set
    End Property

    <Column(Storage:="_lVehicleDamaged", DbType:="Int")> _
    Public Property lVehicleDamaged() As System.Nullable(Of Integer)
        Get
            Return Me._lVehicleDamaged
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lVehicleDamaged.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lVehicleDamaged = value
                Me.SendPropertyChanged("lVehicleDamaged")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check length. The 1024-character limit from VarChar(1024) applies only
    ''' when the database receives the value on submit.
    ''' </summary>
    <Column(Storage:="_szVehicleDamageSummary", DbType:="VarChar(1024)")> _
    Public Property szVehicleDamageSummary() As String
        Get
            Return Me._szVehicleDamageSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szVehicleDamageSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szVehicleDamageSummary = value
                Me.SendPropertyChanged("szVehicleDamageSummary")
            End If
        End Set
    End Property

    <Column(Storage:="_lPropertyDamaged", DbType:="Int")> _
    Public Property lPropertyDamaged() As System.Nullable(Of Integer)
        Get
            Return Me._lPropertyDamaged
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPropertyDamaged.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPropertyDamaged = value
                Me.SendPropertyChanged("lPropertyDamaged")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as the vehicle summary: a free-text column capped at 1024 characters by the
    ''' database, not by this class.
    ''' </summary>
    <Column(Storage:="_szPropertyDamageSummary", DbType:="VarChar(1024)")> _
    Public Property szPropertyDamageSummary() As String
        Get
            Return Me._szPropertyDamageSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPropertyDamageSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szPropertyDamageSummary = value
                Me.SendPropertyChanged("szPropertyDamageSummary")
            End If
        End Set
    End Property

    <Column(Storage:="_lViolentAct", DbType:="Int")> _
    Public Property lViolentAct() As System.Nullable(Of Integer)
        Get
            Return Me._lViolentAct
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lViolentAct.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lViolentAct = value
                Me.SendPropertyChanged("lViolentAct")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable free text; Nothing is stored as NULL, and an empty string is stored as an empty
    ''' value, which is a different value from NULL.
    ''' </summary>
    <Column(Storage:="_szViolentActSummary", DbType:="VarChar(1024)")> _
    Public Property szViolentActSummary() As String
        Get
            Return Me._szViolentActSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szViolentActSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szViolentActSummary = value
                Me.SendPropertyChanged("szViolentActSummary")
            End If
        End Set
    End Property

    <Column(Storage:="_lPoliceInvolved", DbType:="Int")> _
    Public Property lPoliceInvolved() As System.Nullable(Of Integer)
        Get
            Return Me._lPoliceInvolved
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPoliceInvolved.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPoliceInvolved = value
                Me.SendPropertyChanged("lPoliceInvolved")
            End If
        End Set
    End Property

    <Column(Storage:="_szPoliceInvolvedSummary", DbType:="VarChar(1024)")> _
    Public Property szPoliceInvolvedSummary() As String
        Get
            Return Me._szPoliceInvolvedSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPoliceInvolvedSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szPoliceInvolvedSummary = value
                Me.SendPropertyChanged("szPoliceInvolvedSummary")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) limit is enforced only by the database; the setter accepts any length.
    ''' </summary>
    <Column(Storage:="_szAgentFirstName", DbType:="VarChar(50)")> _
    Public Property szAgentFirstName() As String
        Get
            Return Me._szAgentFirstName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAgentFirstName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAgentFirstName = value
                Me.SendPropertyChanged("szAgentFirstName")
            End If
        End Set
    End Property

    <Column(Storage:="_szAgentLastName", DbType:="VarChar(50)")> _
    Public Property szAgentLastName() As String
        Get
            Return Me._szAgentLastName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAgentLastName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAgentLastName = value
                Me.SendPropertyChanged("szAgentLastName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Integer column compared with Nullable.Equals, so switching between Nothing and a
    ''' number always counts as a change.
    ''' </summary>
    <Column(Storage:="_lReportingUsersID", DbType:="Int")> _
    Public Property lReportingUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lReportingUsersID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lReportingUsersID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lReportingUsersID = value
                Me.SendPropertyChanged("lReportingUsersID")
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

    ''' <summary>
    ''' Maps a .NET Date onto SQL DateTime. That type cannot store dates before the year 1753 and
    ''' rounds times to about three milliseconds, so a value read back can differ slightly from the
    ''' one that was set.
    ''' </summary>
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

    ''' <summary>
    ''' The setter does not trim or check length; the database applies the VarChar(1024) limit when
    ''' the change is submitted.
    ''' </summary>
    <Column(Storage:="_szIncidentSummary", DbType:="VarChar(1024)")> _
    Public Property szIncidentSummary() As String
        Get
            Return Me._szIncidentSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIncidentSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szIncidentSummary = value
                Me.SendPropertyChanged("szIncidentSummary")
            End If
        End Set
    End Property

    <Column(Storage:="_dtIncidentDate", DbType:="DateTime")> _
    Public Property dtIncidentDate() As System.Nullable(Of Date)
        Get
            Return Me._dtIncidentDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals compares the two times when both have values, and treats
            ' two Nothing values as equal, before deciding whether to raise events.
            If (Me._dtIncidentDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtIncidentDate = value
                Me.SendPropertyChanged("dtIncidentDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before any mapped property changes, with the shared empty-name arguments. LINQ to SQL
    ''' subscribes to this event when it tracks the entity.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a mapped property changes, carrying that property's name, for example "lOCID".
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can add behaviour before each change. Every setter calls it
    ''' only after its equality check, never for an unchanged value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB creates for the event. It is
        ' Nothing when nobody has subscribed, and then nothing is raised.
        If (Not Me.PropertyChangingEvent Is Nothing) Then
            ' Passes the same shared arguments object each time instead of allocating a new one.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Takes the property name as a literal string from each setter. Renaming a property without
    ''' also changing the string passed here leaves listeners hearing the old name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not Me.PropertyChangedEvent Is Nothing) Then
            ' A new arguments object is created on each call because each one carries a different
            ' property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Wider mapping of the same table: it adds lORID, dtLastSyncDate, szLastUpdateID, dtLastUpdateDate
''' and iConcurrencyID to the 20 columns of tblIncident_Info. Those extra columns can be read and
''' written only through this type.
''' </summary>
<Table(Name:="dbo.tblIncident")> _
Public Class tblIncident_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' This class has its own shared empty-name arguments instance, reused for every
    ''' PropertyChanging event raised by any instance of tblIncident_All.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sIncidentID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Unlike lOCID and lOLID, this identifier column is nullable, so Nothing is a valid stored
    ''' value.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _lIncidentPartyInvolvedID As System.Nullable(Of Integer)

    Private _lVehicleDamaged As System.Nullable(Of Integer)

    Private _szVehicleDamageSummary As String

    Private _lPropertyDamaged As System.Nullable(Of Integer)

    Private _szPropertyDamageSummary As String

    Private _lViolentAct As System.Nullable(Of Integer)

    Private _szViolentActSummary As String

    Private _lPoliceInvolved As System.Nullable(Of Integer)

    Private _szPoliceInvolvedSummary As String

    Private _szAgentFirstName As String

    Private _szAgentLastName As String

    Private _lReportingUsersID As System.Nullable(Of Integer)

    Private _dtIncidentDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Extra audit-style date fields appear only in this class, so code that needs them must query
    ''' through tblIncident_All.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Nullable Short to match the SmallInt column. Nothing maps to NULL.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _szIncidentSummary As String

    ''' <summary>
    ''' Leaves all 25 fields at their type defaults; a new instance must be given a key and the NOT
    ''' NULL columns before it is inserted.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Same primary key mapping as tblIncident_Info, so both classes address the same row for a
    ''' given incident ID.
    ''' </summary>
    <Column(Storage:="_sIncidentID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sIncidentID() As String
        Get
            Return Me._sIncidentID
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison that accepts Nothing on either side. Two Nothing values compare
            ' equal and raise no events; a value differing only in letter case counts as a change.
            If (String.Equals(Me._sIncidentID, value) = False) Then
                ' PropertyChanging is raised before the field is assigned so the change tracker
                ' records the old value. Reversing these two lines would lose that value.
                Me.SendPropertyChanging()
                Me._sIncidentID = value
                Me.SendPropertyChanged("sIncidentID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Integer comparison; with the field at 0 on a new instance, setting 0 raises no
            ' events.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Integer column present only in this class. Setting it through tblIncident_Info is
    ''' not possible.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nothing to 7 or 7 to Nothing counts as a change; 7 to 7 does not.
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
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NOT NULL Char(36) column mapped as a plain string. The CanBeNull flag is False, but this
    ''' setter still accepts Nothing; the database refuses it at submit.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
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

    <Column(Storage:="_lIncidentPartyInvolvedID", DbType:="Int")> _
    Public Property lIncidentPartyInvolvedID() As System.Nullable(Of Integer)
        Get
            Return Me._lIncidentPartyInvolvedID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Same nullable comparison as the other Integer columns: only a real change of value
            ' or of nullness raises events.
            If (Me._lIncidentPartyInvolvedID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lIncidentPartyInvolvedID = value
                Me.SendPropertyChanged("lIncidentPartyInvolvedID")
            End If
        End Set
    End Property

    <Column(Storage:="_lVehicleDamaged", DbType:="Int")> _
    Public Property lVehicleDamaged() As System.Nullable(Of Integer)
        Get
            Return Me._lVehicleDamaged
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lVehicleDamaged.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lVehicleDamaged = value
                Me.SendPropertyChanged("lVehicleDamaged")
            End If
        End Set
    End Property

    <Column(Storage:="_szVehicleDamageSummary", DbType:="VarChar(1024)")> _
    Public Property szVehicleDamageSummary() As String
        Get
            Return Me._szVehicleDamageSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szVehicleDamageSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szVehicleDamageSummary = value
                Me.SendPropertyChanged("szVehicleDamageSummary")
            End If
        End Set
    End Property

    <Column(Storage:="_lPropertyDamaged", DbType:="Int")> _
    Public Property lPropertyDamaged() As System.Nullable(Of Integer)
        Get
            Return Me._lPropertyDamaged
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPropertyDamaged.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPropertyDamaged = value
                Me.SendPropertyChanged("lPropertyDamaged")
            End If
        End Set
    End Property

    <Column(Storage:="_szPropertyDamageSummary", DbType:="VarChar(1024)")> _
    Public Property szPropertyDamageSummary() As String
        Get
            Return Me._szPropertyDamageSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPropertyDamageSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szPropertyDamageSummary = value
                Me.SendPropertyChanged("szPropertyDamageSummary")
            End If
        End Set
    End Property

    <Column(Storage:="_lViolentAct", DbType:="Int")> _
    Public Property lViolentAct() As System.Nullable(Of Integer)
        Get
            Return Me._lViolentAct
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lViolentAct.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lViolentAct = value
                Me.SendPropertyChanged("lViolentAct")
            End If
        End Set
    End Property

    <Column(Storage:="_szViolentActSummary", DbType:="VarChar(1024)")> _
    Public Property szViolentActSummary() As String
        Get
            Return Me._szViolentActSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szViolentActSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szViolentActSummary = value
                Me.SendPropertyChanged("szViolentActSummary")
            End If
        End Set
    End Property

    <Column(Storage:="_lPoliceInvolved", DbType:="Int")> _
    Public Property lPoliceInvolved() As System.Nullable(Of Integer)
        Get
            Return Me._lPoliceInvolved
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPoliceInvolved.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lPoliceInvolved = value
                Me.SendPropertyChanged("lPoliceInvolved")
            End If
        End Set
    End Property

    <Column(Storage:="_szPoliceInvolvedSummary", DbType:="VarChar(1024)")> _
    Public Property szPoliceInvolvedSummary() As String
        Get
            Return Me._szPoliceInvolvedSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPoliceInvolvedSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szPoliceInvolvedSummary = value
                Me.SendPropertyChanged("szPoliceInvolvedSummary")
            End If
        End Set
    End Property

    <Column(Storage:="_szAgentFirstName", DbType:="VarChar(50)")> _
    Public Property szAgentFirstName() As String
        Get
            Return Me._szAgentFirstName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAgentFirstName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAgentFirstName = value
                Me.SendPropertyChanged("szAgentFirstName")
            End If
        End Set
    End Property

    <Column(Storage:="_szAgentLastName", DbType:="VarChar(50)")> _
    Public Property szAgentLastName() As String
        Get
            Return Me._szAgentLastName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAgentLastName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAgentLastName = value
                Me.SendPropertyChanged("szAgentLastName")
            End If
        End Set
    End Property

    <Column(Storage:="_lReportingUsersID", DbType:="Int")> _
    Public Property lReportingUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lReportingUsersID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lReportingUsersID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lReportingUsersID = value
                Me.SendPropertyChanged("lReportingUsersID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtIncidentDate", DbType:="DateTime")> _
    Public Property dtIncidentDate() As System.Nullable(Of Date)
        Get
            Return Me._dtIncidentDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtIncidentDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtIncidentDate = value
                Me.SendPropertyChanged("dtIncidentDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Present only in this class. Like the other DateTime columns, it is limited to what SQL
    ''' DateTime can store.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Two Nothing dates are equal; a date compared with Nothing is not, so clearing a set
            ' date raises both events.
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

    ''' <summary>
    ''' String column that tblIncident_Info cannot reach, so updates made through that class leave
    ''' it untouched in the database.
    ''' </summary>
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

    ''' <summary>
    ''' Nullable DateTime with no automatic value here; whatever this property holds when changes
    ''' are submitted is what gets written.
    ''' </summary>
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
    ''' Mapped as an ordinary nullable SmallInt column with no versioning option set in its Column
    ''' attribute, so this class never changes it on its own.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable(Of Short).Equals compares the numbers when both have values. For example, 3
            ' to 3 is skipped, while Nothing to 0 raises both events.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same free-text summary column as in tblIncident_Info; edits made through either class reach
    ''' the same database column.
    ''' </summary>
    <Column(Storage:="_szIncidentSummary", DbType:="VarChar(1024)")> _
    Public Property szIncidentSummary() As String
        Get
            Return Me._szIncidentSummary
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIncidentSummary, value) = False) Then
                Me.SendPropertyChanging()
                Me._szIncidentSummary = value
                Me.SendPropertyChanged("szIncidentSummary")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before each real change with the shared empty-name arguments; the DataContext listens
    ''' to it when it tracks this entity.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after each real change with the changed property's name.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable hook called by every setter before assignment, and only when the value actually
    ''' differs.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' Skips raising when the hidden PropertyChangingEvent delegate is Nothing, meaning no
        ' handler is attached.
        If (Not Me.PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Receives the property name from each setter as a literal string, so a renamed property must
    ''' also have its string updated to keep notifications accurate.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not Me.PropertyChangedEvent Is Nothing) Then
            ' Allocates a fresh arguments object per call because each carries the name of the
            ' property that just changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

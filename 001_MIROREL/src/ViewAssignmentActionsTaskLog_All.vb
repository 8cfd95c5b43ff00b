' Maps each row of dbo.ViewAssignmentActionsTaskLogs onto a plain LINQ to SQL object used for
' reading. A DataContext query builds each instance and writes straight into the private field
' named by each Column Storage setting, and the public properties then expose those values. The
' class raises no change notifications and marks no column as a primary key, so it has no identity
' or update support of its own. Its column names and types overlap with
' tblAssignmentActionsTaskLogs_All (task, log, status, platform, related and user columns) and
' with tblAssignmentActionLogs_All (assignment identifiers and VIN).
Imports System.Data.Linq.Mapping

''' <summary>
''' No Column here sets IsPrimaryKey. LINQ to SQL therefore keeps no identity cache for these
''' objects, and it refuses insert, update and delete operations through this type.
''' </summary>
<Table(Name:="dbo.ViewAssignmentActionsTaskLogs")>
Public Class ViewAssignmentActionsTaskLog_All

    Private _sActionTaskID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sActionLogID As String

    Private _lAssignmentActionTaskID As Integer

    Private _lStatus As Integer

    Private _lAssignmentActionID As Integer

    Private _sAssignmentID As String

    Private _lAssignmentIdentity As Integer

    Private _szVIN As String

    Private _lActionStatus As Integer

    Private _szAssignmentActionTask As String

    Private _szRelatedID As String

    Private _lPlatformID As System.Nullable(Of Short)

    Private _lUsersID As System.Nullable(Of Integer)

    Private _szFullName As String

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor so it can create each instance before it fills
    ''' the storage fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Char(36) is fixed-width, so the server returns stored values shorter than 36 characters
    ''' padded with trailing spaces. The setter compares with String.Equals, which is ordinal and
    ''' case-sensitive, so a padded value and its trimmed form count as different.
    ''' </summary>
    <Column(Storage:="_sActionTaskID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
    Public Property sActionTaskID() As String
        Get
            Return Me._sActionTaskID
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side. Setting Nothing over
            ' Nothing stores nothing, while setting Nothing over a value replaces it.
            If (String.Equals(Me._sActionTaskID, value) = false) Then
                Me._sActionTaskID = value
            End If

        End Set

    End Property

    ''' <summary>
    ''' Int NOT NULL maps to a non-nullable Integer. An instance created in code rather than by a
    ''' query reads 0 here until it is set.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' With no notification in this class, the equality guard only skips a redundant store;
            ' assigning an equal value has no other visible effect.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If

        End Set

    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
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

    <Column(Storage:="_sActionLogID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
    Public Property sActionLogID() As String
        Get
            Return Me._sActionLogID
        End Get
        Set
            If (String.Equals(Me._sActionLogID, value) = false) Then
                Me._sActionLogID = value
            End If

        End Set

    End Property

    <Column(Storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionTaskID() As Integer
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set
            If ((Me._lAssignmentActionTaskID = value)  _
                        = false) Then
                Me._lAssignmentActionTaskID = value
            End If

        End Set

    End Property

    <Column(Storage:="_lStatus", DbType:="Int NOT NULL")>
    Public Property lStatus() As Integer
        Get
            Return Me._lStatus
        End Get
        Set
            If ((Me._lStatus = value)  _
                        = false) Then
                Me._lStatus = value
            End If

        End Set

    End Property

    <Column(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionID() As Integer
        Get
            Return Me._lAssignmentActionID
        End Get
        Set
            If ((Me._lAssignmentActionID = value)  _
                        = false) Then
                Me._lAssignmentActionID = value
            End If

        End Set

    End Property

    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me._sAssignmentID = value
            End If

        End Set

    End Property

    <Column(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")>
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set
            If ((Me._lAssignmentIdentity = value)  _
                        = false) Then
                Me._lAssignmentIdentity = value
            End If

        End Set

    End Property

    <Column(Storage:="_szVIN", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set
            If (String.Equals(Me._szVIN, value) = false) Then
                Me._szVIN = value
            End If

        End Set

    End Property

    <Column(Storage:="_lActionStatus", DbType:="Int NOT NULL")>
    Public Property lActionStatus() As Integer
        Get
            Return Me._lActionStatus
        End Get
        Set
            If ((Me._lActionStatus = value)  _
                        = false) Then
                Me._lActionStatus = value
            End If

        End Set

    End Property

    <Column(Storage:="_szAssignmentActionTask", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>
    Public Property szAssignmentActionTask() As String
        Get
            Return Me._szAssignmentActionTask
        End Get
        Set
            If (String.Equals(Me._szAssignmentActionTask, value) = false) Then
                Me._szAssignmentActionTask = value
            End If

        End Set

    End Property

    ''' <summary>
    ''' This column has neither NOT NULL nor CanBeNull:=false, so LINQ to SQL treats it as nullable
    ''' and Nothing is an ordinary value here.
    ''' </summary>
    <Column(Storage:="_szRelatedID", DbType:="VarChar(50)")>
    Public Property szRelatedID() As String
        Get
            Return Me._szRelatedID
        End Get
        Set
            If (String.Equals(Me._szRelatedID, value) = false) Then
                Me._szRelatedID = value
            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt maps to Nullable(Of Short), which limits values to -32768..32767. A NULL in the row
    ''' becomes Nothing, with HasValue False.
    ''' </summary>
    <Column(Storage:="_lPlatformID", DbType:="SmallInt")>
    Public Property lPlatformID() As System.Nullable(Of Short)
        Get
            Return Me._lPlatformID
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and treats Nothing against any
            ' value as different. Going from Nothing to 0, for example, is stored as a change.
            If (Me._lPlatformID.Equals(value) = false) Then
                Me._lPlatformID = value
            End If

        End Set

    End Property

    <Column(Storage:="_lUsersID", DbType:="Int")>
    Public Property lUsersID() As System.Nullable(Of Integer)
        Get
            Return Me._lUsersID
        End Get
        Set
            If (Me._lUsersID.Equals(value) = false) Then
                Me._lUsersID = value
            End If

        End Set

    End Property

    ''' <summary>
    ''' VarChar(100) and nullable; this is the only text column in this class wider than 50
    ''' characters.
    ''' </summary>
    <Column(Storage:="_szFullName", DbType:="VarChar(100)")>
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

End Class

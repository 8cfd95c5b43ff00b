' Maps one row of dbo.ViewAssignmentActionTaskRules to a plain LINQ to SQL object with thirteen
' columns. The columns combine task, task-rule, rule and action identifiers with key text, target
' URL, sequence, visibility and insert audit values. Each Column attribute names the private field
' as storage, so values read from the database are written straight into the fields and the
' property setters never run. No member is marked as primary key and the class raises no change
' events, so a DataContext can read these rows but has no identity to update or delete them by.
Imports System.Data.Linq.Mapping
<Table(name:="dbo.ViewAssignmentActionTaskRules")> _
Public Class ViewAssignmentActionTaskRule_All

    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    ''' <summary>
    ''' A Bit NOT NULL column maps to Boolean, so this always holds True or False, and a new
    ''' instance starts at False.
    ''' </summary>
    Private _bytVisible As Boolean
    
    Private _szInsertID As String
    
    ''' <summary>
    ''' Nullable because the DateTime column allows NULL; Nothing stands for a NULL database value.
    ''' </summary>
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _iSequence As Short
    
    Private _szKey As String
    
    Private _szTargetURL As String
    
    Private _lAssignmentActionTaskID As Integer
    
    Private _szAssignmentActionTask As String
    
    Private _lAssignmentActionTaskRuleID As Integer
    
    Private _lAssignmentActionRuleID As Integer
    
    Private _lAssignmentActionID As Integer
    
    ''' <summary>
    ''' Leaves every field at its default (integers 0, Boolean False, strings and dates Nothing)
    ''' until a DataContext or caller fills it.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The DbType text is used only when a DataContext creates the schema; reading relies on the
    ''' field type, so an Int NOT NULL column lands in a non-nullable Integer.
    ''' </summary>
    <Column(storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            ' With no change events in this class, the equality guard only skips a redundant
            ' write: setting lOCID from 5 to 5 leaves the field alone, while 5 to 6 stores 6.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value)  _
                        = false) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(storage:="_bytVisible", DbType:="Bit NOT NULL")>
    Public Property bytVisible() As Boolean
        Get
            Return Me._bytVisible
        End Get
        Set(value As Boolean)
            If ((Me._bytVisible = value)  _
                        = false) Then
                Me._bytVisible = value
            End If
        End Set
    End Property

    <Column(storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            ' Shared String.Equals is ordinal and case-sensitive and treats two Nothing values as
            ' equal, so "abc" to "ABC" is written but Nothing to Nothing is not.
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me._szInsertID = value
            End If
        End Set
    End Property

    <Column(storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Nullable Equals treats two empty values as equal and otherwise compares the dates,
            ' so Nothing to Nothing is skipped but Nothing to a date is stored.
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, so stored sequences lie between -32768 and 32767.
    ''' </summary>
    <Column(storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(value As Short)
            If ((Me._iSequence = value) _
                        = false) Then
                Me._iSequence = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' canBeNull false tells LINQ to SQL this column never holds NULL, and VarChar(50) limits
    ''' stored text to 50 characters.
    ''' </summary>
    <Column(storage:="_szKey", DbType:="VarChar(50) NOT NULL", canBeNull:=false)>
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set(value As String)
            If (String.Equals(Me._szKey, value) = false) Then
                Me._szKey = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike szKey, the URL column allows NULL, so Nothing is a valid value here, and it holds up
    ''' to 256 characters.
    ''' </summary>
    <Column(storage:="_szTargetURL", DbType:="VarChar(256)")>
    Public Property szTargetURL() As String
        Get
            Return Me._szTargetURL
        End Get
        Set(value As String)
            If (String.Equals(Me._szTargetURL, value) = false) Then
                Me._szTargetURL = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' These identifier columns are mapped as ordinary values, not keys, and no Association
    ''' attribute links them to other classes, so any join on them has to be written in a query.
    ''' </summary>
    <Column(storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionTaskID() As Integer
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentActionTaskID = value) _
                        = false) Then
                Me._lAssignmentActionTaskID = value
            End If
        End Set
    End Property

    <Column(storage:="_szAssignmentActionTask", DbType:="VarChar(50) NOT NULL", canBeNull:=false)>
    Public Property szAssignmentActionTask() As String
        Get
            Return Me._szAssignmentActionTask
        End Get
        Set(value As String)
            If (String.Equals(Me._szAssignmentActionTask, value) = false) Then
                Me._szAssignmentActionTask = value
            End If
        End Set
    End Property

    <Column(storage:="_lAssignmentActionTaskRuleID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionTaskRuleID() As Integer
        Get
            Return Me._lAssignmentActionTaskRuleID
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentActionTaskRuleID = value) _
                        = false) Then
                Me._lAssignmentActionTaskRuleID = value
            End If
        End Set
    End Property

    <Column(storage:="_lAssignmentActionRuleID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionRuleID() As Integer
        Get
            Return Me._lAssignmentActionRuleID
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentActionRuleID = value) _
                        = false) Then
                Me._lAssignmentActionRuleID = value
            End If
        End Set
    End Property

    <Column(storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionID() As Integer
        Get
            Return Me._lAssignmentActionID
        End Get
        Set(value As Integer)
            If ((Me._lAssignmentActionID = value) _
                        = false) Then
                Me._lAssignmentActionID = value
            End If
        End Set
    End Property
End Class

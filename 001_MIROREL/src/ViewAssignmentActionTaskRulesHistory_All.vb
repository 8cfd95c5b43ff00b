' Maps each row of the SQL view dbo.ViewAssignmentActionTaskRulesHistory to an object for LINQ to
' SQL queries. It uses the same pattern as the action rules history class: private fields named as
' Storage in Column attributes, so rows are loaded straight into the fields, and setters that
' assign only on change. Both classes carry an lActionHistoryID column, which gives queries a
' value on which to match rows of the two views.
Imports System.Data.Linq.Mapping
''' <summary>
''' Binds the class to the view. No column is marked IsPrimaryKey, so LINQ to SQL can read these
''' rows but cannot insert, update or delete them through this table.
''' </summary>
<Table(Name:="dbo.ViewAssignmentActionTaskRulesHistory")> _
Public Class ViewAssignmentActionTaskRulesHistory_All
    Public Sub New()
    End Sub

    Private _lActionTaskHistoryID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _szHistoryType As String

    ''' <summary>
    ''' This field has the same name and Int NOT NULL type as the action rules history class's
    ''' lActionHistoryID.
    ''' </summary>
    Private _lActionHistoryID As Integer

    Private _lAssignmentActionTaskID As Integer

    Private _bytVisible As Boolean

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szAssignmentActionTask As String

    Private _iSequence As Short

    Private _lAssignmentActionID As Integer

    Private _szKey As String

    Private _szTargetURL As String

    ''' <summary>
    ''' Int NOT NULL maps to a plain Integer. A NULL from the view would make materialization throw
    ''' instead of yielding 0.
    ''' </summary>
    <Column(Storage:="_lActionTaskHistoryID", DbType:="Int NOT NULL")>
    Public Property lActionTaskHistoryID() As Integer
        Get
            Return Me._lActionTaskHistoryID
        End Get
        Set(ByVal value As Integer)
            ' The setter assigns only when the value differs and raises nothing, so assigning an
            ' equal value has no effect.
            If ((Me._lActionTaskHistoryID = value) = False) Then
                Me._lActionTaskHistoryID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Here szHistoryType is required, with NOT NULL and CanBeNull:=False. The action rules history
    ''' class maps the same name as a nullable VarChar(50), so only that class's value may be
    ''' Nothing.
    ''' </summary>
    <Column(Storage:="_szHistoryType", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szHistoryType() As String
        Get
            Return Me._szHistoryType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szHistoryType, value) = False) Then
                Me._szHistoryType = value
            End If
        End Set
    End Property

    <Column(Storage:="_lActionHistoryID", DbType:="Int NOT NULL")>
    Public Property lActionHistoryID() As Integer
        Get
            Return Me._lActionHistoryID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lActionHistoryID = value) = False) Then
                Me._lActionHistoryID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionTaskID() As Integer
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentActionTaskID = value) = False) Then
                Me._lAssignmentActionTaskID = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytVisible", DbType:="Bit NOT NULL")>
    Public Property bytVisible() As Boolean
        Get
            Return Me._bytVisible
        End Get
        Set(ByVal value As Boolean)
            If ((Me._bytVisible = value) = False) Then
                Me._bytVisible = value
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me._szInsertID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals compares both HasValue and the date. Nothing versus a date,
            ' or two different dates, counts as a change.
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAssignmentActionTask", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szAssignmentActionTask() As String
        Get
            Return Me._szAssignmentActionTask
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAssignmentActionTask, value) = False) Then
                Me._szAssignmentActionTask = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, with a range of -32768 to 32767.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) = False) Then
                Me._iSequence = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>
    Public Property lAssignmentActionID() As Integer
        Get
            Return Me._lAssignmentActionID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentActionID = value) = False) Then
                Me._lAssignmentActionID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is required, so CanBeNull:=False marks it as never Nothing once read.
    ''' </summary>
    <Column(Storage:="_szKey", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szKey, value) = False) Then
                Me._szKey = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column allows NULL, so szTargetURL may be Nothing for some rows.
    ''' </summary>
    <Column(Storage:="_szTargetURL", DbType:="VarChar(256)")>
    Public Property szTargetURL() As String
        Get
            Return Me._szTargetURL
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szTargetURL, value) = False) Then
                Me._szTargetURL = value
            End If
        End Set
    End Property

End Class

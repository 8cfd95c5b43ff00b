' Maps each row of the SQL view dbo.ViewAssignmentActionRulesHistory to one object, so LINQ to SQL
' can query the view through a DataContext. Every column is a private field paired with a public
' property. The property's Column attribute names that field as Storage, so LINQ to SQL fills the
' fields directly when reading rows and does not call the setters. The setters are only for code
' that changes an object after it has been created. They assign the new value only when it differs
' from the current one, and do nothing else.
Imports System.Data.Linq.Mapping
''' <summary>
''' The Table attribute binds the class to the view. No column sets IsPrimaryKey, so LINQ to SQL
''' keeps no identity for these rows and refuses inserts, updates or deletes through this table. In
''' practice the class is read-only.
''' </summary>
<Table(Name:="dbo.ViewAssignmentActionRulesHistory")> _
Public Class ViewAssignmentActionRulesHistory_All
    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create an instance before filling its
    ''' fields. An object created in code starts with 0, False or Nothing in every field.
    ''' </summary>
    Public Sub New()
    End Sub

    Private _lActionHistoryID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    ''' <summary>
    ''' The type is Nullable because the Int column allows NULL. A NULL in the view arrives as
    ''' Nothing, and HasValue tells it apart from a real 0.
    ''' </summary>
    Private _lAssignmentActionRuleID As System.Nullable(Of Integer)

    Private _szHistoryType As String

    Private _lAssignmentActionID As Integer

    Private _lAssignmentTypeID As Integer

    Private _lAssignmentStatusID As Integer

    Private _lCompanyTypeID As Integer

    Private _lCompanyID As Integer

    Private _bytVisible As Boolean

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szAssignmentAction As String

    Private _iSequence As Short

    Private _lAssignmentActionGroup As Short

    Private _szKey As String

    Private _szTargetURL As String

    Private _szCompanyType As String

    Private _szCompanyName As String

    Private _szAssignmentStatus As String

    Private _szAssignmentType As String

    Private _lPlatformTypeID As System.Nullable(Of Byte)

    ''' <summary>
    ''' Int NOT NULL is mapped to a non-nullable Integer. If the view ever returned NULL here, LINQ
    ''' to SQL would throw while building the row instead of storing 0.
    ''' </summary>
    <Column(Storage:="_lActionHistoryID", DbType:="Int NOT NULL")>
    Public Property lActionHistoryID() As Integer
        Get
            Return Me._lActionHistoryID
        End Get
        Set(ByVal value As Integer)
            ' Every setter in the class follows this guard: write only when the value differs. No
            ' change notification or other side effect follows, so assigning an equal value leaves
            ' the object unchanged.
            If ((Me._lActionHistoryID = value) = False) Then
                Me._lActionHistoryID = value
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

    <Column(Storage:="_lAssignmentActionRuleID", DbType:="Int")>
    Public Property lAssignmentActionRuleID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentActionRuleID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable(Of Integer).Equals treats Nothing and Nothing as equal, and Nothing and 5
            ' as different. Clearing a set value to Nothing therefore still assigns it.
            If (Me._lAssignmentActionRuleID.Equals(value) = False) Then
                Me._lAssignmentActionRuleID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column has no NOT NULL and no CanBeNull:=False, so szHistoryType can be Nothing after a
    ''' query.
    ''' </summary>
    <Column(Storage:="_szHistoryType", DbType:="VarChar(50)")>
    Public Property szHistoryType() As String
        Get
            Return Me._szHistoryType
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and case-sensitive and accepts Nothing on either side.
            ' Changing "a" to "A" counts as a change, while Nothing to Nothing does not.
            If (String.Equals(Me._szHistoryType, value) = False) Then
                Me._szHistoryType = value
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

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentTypeID = value) = False) Then
                Me._lAssignmentTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentStatusID = value) = False) Then
                Me._lAssignmentStatusID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyTypeID = value) = False) Then
                Me._lCompanyTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyID = value) = False) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit maps to Boolean, so a 1 in the view reads as True and a 0 as False.
    ''' </summary>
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

    ''' <summary>
    ''' SQL Server DateTime stores time to about 1/300 of a second. A Date set in code can differ
    ''' slightly from the value read back for the same row.
    ''' </summary>
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False matches the NOT NULL column. Without it, LINQ to SQL string columns default
    ''' to allowing Nothing.
    ''' </summary>
    <Column(Storage:="_szAssignmentAction", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szAssignmentAction() As String
        Get
            Return Me._szAssignmentAction
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAssignmentAction, value) = False) Then
                Me._szAssignmentAction = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt maps to Short, so iSequence and lAssignmentActionGroup hold -32768 to 32767.
    ''' Assigning an Integer outside that range raises an overflow when it is converted.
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

    <Column(Storage:="_lAssignmentActionGroup", DbType:="SmallInt NOT NULL")>
    Public Property lAssignmentActionGroup() As Short
        Get
            Return Me._lAssignmentActionGroup
        End Get
        Set(ByVal value As Short)
            If ((Me._lAssignmentActionGroup = value) = False) Then
                Me._lAssignmentActionGroup = value
            End If
        End Set
    End Property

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
    ''' VarChar(256) is the widest string column in this view, and it allows NULL.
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

    ''' <summary>
    ''' The column is required but holds at most 18 characters, which is narrower than the other
    ''' string columns here.
    ''' </summary>
    <Column(Storage:="_szCompanyType", DbType:="VarChar(18) NOT NULL", CanBeNull:=False)>
    Public Property szCompanyType() As String
        Get
            Return Me._szCompanyType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCompanyType, value) = False) Then
                Me._szCompanyType = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCompanyName", DbType:="VarChar(70)")>
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAssignmentStatus", DbType:="VarChar(50)")>
    Public Property szAssignmentStatus() As String
        Get
            Return Me._szAssignmentStatus
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAssignmentStatus, value) = False) Then
                Me._szAssignmentStatus = value
            End If
        End Set
    End Property

    <Column(Storage:="_szAssignmentType", DbType:="VarChar(50)")>
    Public Property szAssignmentType() As String
        Get
            Return Me._szAssignmentType
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAssignmentType, value) = False) Then
                Me._szAssignmentType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, which ranges from 0 to 255. The Byte is wrapped in Nullable because
    ''' the column allows NULL.
    ''' </summary>
    <Column(Storage:="_lPlatformTypeID", DbType:="TinyInt")>
    Public Property lPlatformTypeID() As System.Nullable(Of Byte)
        Get
            Return Me._lPlatformTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._lPlatformTypeID.Equals(value) = False) Then
                Me._lPlatformTypeID = value
            End If
        End Set
    End Property

End Class

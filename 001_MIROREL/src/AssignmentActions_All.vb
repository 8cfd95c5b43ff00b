' Maps rows of a database view onto a plain .NET class so that LINQ to SQL can query them through
' a DataContext. The partial `Feat_AssignmentActions_DCDataContext` declaration only fixes the
' base type and adds no members. The `Table` attribute binds `ViewAssignmentActionsLog3_All` to
' the view. Each `Column` attribute binds one property to a view column and names a backing field
' as its storage. Setters assign only when the value differs and raise no change notifications, so
' the objects carry no change-tracking state of their own.
Imports System.Data.SqlClient
Imports System.Data.Linq.Mapping

Partial Public Class Feat_AssignmentActions_DCDataContext
    Inherits System.Data.Linq.DataContext

End Class

''' <summary>
''' No column here is marked `IsPrimaryKey`, so LINQ to SQL treats these objects as read-only. The
''' context does not track them for updates, and querying the view yields fresh objects instead of
''' identity-cached ones.
''' </summary>
<Table(Name:="dbo.ViewAssignmentActionsLog3")> _
Public Class ViewAssignmentActionsLog3_All

#Region "Fields"
    ''' <summary>
    ''' Backing fields are what LINQ to SQL fills during materialization, because every `Column`
    ''' attribute names one as `Storage`; the property setters are bypassed when rows are read.
    ''' </summary>
    Private _sActionLogID As String
    Private _OCID As Integer
    Private _lOLID As Integer
    Private _lUserID As Integer
    Private _AssignmentID As String
    Private _AssignmentIdentity As Integer
    Private _szVIN As String
    Private _lStatus As Integer
    Private _ClientCompanyID As Integer
    Private _CompanyName As String
    Private _VendorCompanyName As String
    Private _VendorLocationName As String
    Private _VendorInfo As String
    Private _InsertUser As String
    ''' <summary>
    ''' Nullable fields match columns declared without NOT NULL. The plain `Integer` fields match
    ''' NOT NULL columns, and materializing a NULL into one of them would fail.
    ''' </summary>
    Private _InsertDate As System.Nullable(Of Date)
    Private _AssignmentOCID As Integer
    Private _lAssignmentActionID As Integer
    Private _Primary As System.Nullable(Of Integer)
    Private _Secondary As System.Nullable(Of Integer)
    Private _CurrentIncompleteTasks As String
    Private _szIncompleteTasks As String
#End Region

#Region "Properties"
    ''' <summary>
    ''' A `Char(36)` column is fixed-width, so the database pads a shorter stored value with
    ''' trailing spaces up to 36 characters. Comparing this value against an untrimmed or trimmed
    ''' string in .NET can therefore give unexpected results.
    ''' </summary>
    <Column(Storage:="_sActionLogID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sActionLogID() As String
        Get
            Return Me._sActionLogID
        End Get
        Set(ByVal value As String)
            ' Shared `String.Equals` accepts Nothing on either side without throwing and compares
            ' ordinally. For example, "ab" and "AB" differ, so that change is assigned, while
            ' Nothing against Nothing is treated as equal and skipped.
            If (String.Equals(Me._sActionLogID, value) = False) Then
                Me._sActionLogID = value
            End If
        End Set
    End Property

    <Column(Storage:="_OCID", DbType:="Int NOT NULL")> _
    Public Property OCID() As Integer
        Get
            Return Me._OCID
        End Get
        Set(ByVal value As Integer)
            ' Integer equality decides whether to assign. Because no change event follows, the
            ' check only avoids a redundant write, and setting 5 over 5 has no visible effect.
            If ((Me._OCID = value) _
                        = False) Then
                Me._OCID = value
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
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lUserID", DbType:="Int NOT NULL")> _
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserID = value) _
                        = False) Then
                Me._lUserID = value
            End If
        End Set
    End Property

    <Column(Storage:="_AssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property AssignmentID() As String
        Get
            Return Me._AssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AssignmentID, value) = False) Then
                Me._AssignmentID = value
            End If
        End Set
    End Property

    <Column(Storage:="_AssignmentIdentity", DbType:="Int NOT NULL")> _
    Public Property AssignmentIdentity() As Integer
        Get
            Return Me._AssignmentIdentity
        End Get
        Set(ByVal value As Integer)
            If ((Me._AssignmentIdentity = value) _
                        = False) Then
                Me._AssignmentIdentity = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The declared length `VarChar(50)` is not enforced by the setter. A longer string is held in
    ''' memory without complaint, because instances of this class are not written back through the
    ''' context.
    ''' </summary>
    <Column(Storage:="_szVIN", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szVIN, value) = False) Then
                Me._szVIN = value
            End If
        End Set
    End Property

    <Column(Storage:="_lStatus", DbType:="Int NOT NULL")> _
    Public Property lStatus() As Integer
        Get
            Return Me._lStatus
        End Get
        Set(ByVal value As Integer)
            If ((Me._lStatus = value) _
                        = False) Then
                Me._lStatus = value
            End If
        End Set
    End Property

    <Column(Storage:="_ClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property ClientCompanyID() As Integer
        Get
            Return Me._ClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ClientCompanyID = value) _
                        = False) Then
                Me._ClientCompanyID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' `CanBeNull:=False` tells LINQ to SQL that the column never yields NULL. However, the setter
    ''' still accepts Nothing when code assigns it directly.
    ''' </summary>
    <Column(Storage:="_CompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property CompanyName() As String
        Get
            Return Me._CompanyName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CompanyName, value) = False) Then
                Me._CompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_VendorCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property VendorCompanyName() As String
        Get
            Return Me._VendorCompanyName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._VendorCompanyName, value) = False) Then
                Me._VendorCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_VendorLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property VendorLocationName() As String
        Get
            Return Me._VendorLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._VendorLocationName, value) = False) Then
                Me._VendorLocationName = value
            End If
        End Set
    End Property

    <Column(Storage:="_VendorInfo", DbType:="VarChar(143) NOT NULL", CanBeNull:=False)> _
    Public Property VendorInfo() As String
        Get
            Return Me._VendorInfo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._VendorInfo, value) = False) Then
                Me._VendorInfo = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other string columns, this one has no NOT NULL and no `CanBeNull:=False`, so it
    ''' can arrive as Nothing. Callers must check for Nothing before using the value.
    ''' </summary>
    <Column(Storage:="_InsertUser", DbType:="VarChar(50)")> _
    Public Property InsertUser() As String
        Get
            Return Me._InsertUser
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._InsertUser, value) = False) Then
                Me._InsertUser = value
            End If
        End Set
    End Property

    <Column(Storage:="_InsertDate", DbType:="DateTime")> _
    Public Property InsertDate() As System.Nullable(Of Date)
        Get
            Return Me._InsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' `Nullable.Equals` treats two empty values as equal and an empty value as unequal to
            ' any date. Replacing Nothing with a date therefore assigns, while Nothing over
            ' Nothing does not.
            If (Me._InsertDate.Equals(value) = False) Then
                Me._InsertDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_AssignmentOCID", DbType:="Int NOT NULL")> _
    Public Property AssignmentOCID() As Integer
        Get
            Return Me._AssignmentOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._AssignmentOCID = value) _
                        = False) Then
                Me._AssignmentOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentActionID() As Integer
        Get
            Return Me._lAssignmentActionID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentActionID = value) _
                        = False) Then
                Me._lAssignmentActionID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' `Name:="[Primary]"` brackets the column name because PRIMARY is a reserved word in T-SQL.
    ''' Without the brackets, the generated SELECT would not parse.
    ''' </summary>
    <Column(Name:="[Primary]", Storage:="_Primary", DbType:="Int")> _
    Public Property [Primary]() As System.Nullable(Of Integer)
        Get
            Return Me._Primary
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' For a `Nullable(Of Integer)`, a stored 3 compared with an incoming 3 is equal and is
            ' skipped. A stored 3 compared with an incoming Nothing is unequal and is assigned.
            If (Me._Primary.Equals(value) = False) Then
                Me._Primary = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' No `Name` is given here, so LINQ to SQL uses the property name as the column name.
    ''' `Secondary` needs no escaping in T-SQL.
    ''' </summary>
    <Column(Storage:="_Secondary", DbType:="Int")> _
    Public Property Secondary() As System.Nullable(Of Integer)
        Get
            Return Me._Secondary
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Secondary.Equals(value) = False) Then
                Me._Secondary = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' `NVarChar(MAX)` holds Unicode text of unbounded length. Because no NOT NULL is declared, a
    ''' row can supply Nothing here, and the whole value is loaded into memory with each row.
    ''' </summary>
    <Column(Storage:="_CurrentIncompleteTasks", DbType:="NVarChar(MAX)")> _
    Public Property CurrentIncompleteTasks() As String
        Get
            Return Me._CurrentIncompleteTasks
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CurrentIncompleteTasks, value) = False) Then
                Me._CurrentIncompleteTasks = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same mapping as `CurrentIncompleteTasks`. The two columns are read independently, and
    ''' nothing in this class relates their contents to each other.
    ''' </summary>
    <Column(Storage:="_szIncompleteTasks", DbType:="NVarChar(MAX)")> _
    Public Property szIncompleteTasks() As String
        Get
            Return Me._szIncompleteTasks
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szIncompleteTasks, value) = False) Then
                Me._szIncompleteTasks = value
            End If
        End Set
    End Property
#End Region

End Class

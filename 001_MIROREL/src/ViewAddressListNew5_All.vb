' Read-only LINQ to SQL row type for the database view dbo.viewAddressListNew5. Each public
' property is bound through a Column attribute whose Storage names its private field, so LINQ to
' SQL fills the fields directly when it reads a row and never runs the setters. The setters assign
' only when the value differs and raise no change notification, so nothing here takes part in
' change tracking. No column is marked IsPrimaryKey, so LINQ to SQL rejects inserts, updates and
' deletes through this type.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' The Table name must match the view exactly, or queries against this type fail when they run
''' against the database.
''' </summary>
<Table(Name:="dbo.viewAddressListNew5")> _
Public Class viewAddressListNew5_All

    ''' <summary>
    ''' Nullable because the Int column allows NULL; a SQL NULL arrives as Nothing rather than 0.
    ''' </summary>
    Private _lAssignmentStatusID As System.Nullable(Of Integer)

    ''' <summary>
    ''' Int NOT NULL maps to a plain Integer, which stays 0 until a row is loaded into it.
    ''' </summary>
    Private _lAddressStatusID As Integer

    Private _lAssignmentIdentity As System.Nullable(Of Integer)

    ''' <summary>
    ''' Char(36) is fixed width, so SQL Server pads shorter stored values with trailing spaces;
    ''' compare trimmed values when matching this against other keys.
    ''' </summary>
    Private _sAssignmentID As String

    Private _dtAssignmentUpdateDate As System.Nullable(Of Date)

    Private _dtAddressLastUpdateDate As System.Nullable(Of Date)

    Private _sDebtorAddressID As String

    Private _lAddressTypeID As Integer

    Private _lOCID As System.Nullable(Of Integer)

    Private _lOLID As System.Nullable(Of Integer)

    Private _lAssignmentTypeID As System.Nullable(Of Integer)

    Private _lClientCompanyID As System.Nullable(Of Integer)

    Private _szFullName As String

    Private _szAddress1 As String

    Private _szCity As String

    Private _szZipcode As String

    Private _Year As String

    Private _Make As String

    Private _Model As String

    Private _szStateName As String

    Private _szCounty As String

    ''' <summary>
    ''' LINQ to SQL needs a public parameterless constructor to create instances before it fills the
    ''' fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lAssignmentStatusID", DbType:="Int")> _
    Public Property lAssignmentStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing against a number as
            ' unequal, so setting Nothing over Nothing, or 5 over 5, leaves the field untouched.
            If (Me._lAssignmentStatusID.Equals(value) = False) Then
                Me._lAssignmentStatusID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAddressStatusID", DbType:="Int NOT NULL")> _
    Public Property lAddressStatusID() As Integer
        Get
            Return Me._lAddressStatusID
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer comparison, since this column can never be NULL.
            If ((Me._lAddressStatusID = value) _
                        = False) Then
                Me._lAddressStatusID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentIdentity", DbType:="Int")> _
    Public Property lAssignmentIdentity() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAssignmentIdentity.Equals(value) = False) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property

    <Column(Storage:="_sAssignmentID", DbType:="Char(36)")> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing, and
            ' compares ordinally and case-sensitively, so "abc" replaces "ABC".
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime")> _
    Public Property dtAssignmentUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAssignmentUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtAssignmentUpdateDate.Equals(value) = False) Then
                Me._dtAssignmentUpdateDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtAddressLastUpdateDate", DbType:="DateTime")> _
    Public Property dtAddressLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtAddressLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtAddressLastUpdateDate.Equals(value) = False) Then
                Me._dtAddressLastUpdateDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False describes the column only; the setter still stores Nothing if it is given
    ''' it.
    ''' </summary>
    <Column(Storage:="_sDebtorAddressID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sDebtorAddressID() As String
        Get
            Return Me._sDebtorAddressID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sDebtorAddressID, value) = False) Then
                Me._sDebtorAddressID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAddressTypeID", DbType:="Int NOT NULL")> _
    Public Property lAddressTypeID() As Integer
        Get
            Return Me._lAddressTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAddressTypeID = value) _
                        = False) Then
                Me._lAddressTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int")> _
    Public Property lOCID() As System.Nullable(Of Integer)
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOCID.Equals(value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int")> _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lOLID.Equals(value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int")> _
    Public Property lAssignmentTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAssignmentTypeID.Equals(value) = False) Then
                Me._lAssignmentTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lClientCompanyID", DbType:="Int")> _
    Public Property lClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lClientCompanyID.Equals(value) = False) Then
                Me._lClientCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szFullName", DbType:="VarChar(100)")> _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check the VarChar(50) length; the limit belongs only to the database
    ''' column.
    ''' </summary>
    <Column(Storage:="_szAddress1", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAddress1() As String
        Get
            Return Me._szAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAddress1, value) = False) Then
                Me._szAddress1 = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCity, value) = False) Then
                Me._szCity = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable VarChar(10); Nothing here means the view returned NULL.
    ''' </summary>
    <Column(Storage:="_szZipcode", DbType:="VarChar(10)")> _
    Public Property szZipcode() As String
        Get
            Return Me._szZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szZipcode, value) = False) Then
                Me._szZipcode = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Year, Make and Model are strings on Char(36) columns, so a value such as a four-digit year
    ''' comes back padded to 36 characters.
    ''' </summary>
    <Column(Storage:="_Year", DbType:="Char(36)")> _
    Public Property Year() As String
        Get
            Return Me._Year
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Year, value) = False) Then
                Me._Year = value
            End If
        End Set
    End Property

    <Column(Storage:="_Make", DbType:="Char(36)")> _
    Public Property Make() As String
        Get
            Return Me._Make
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Make, value) = False) Then
                Me._Make = value
            End If
        End Set
    End Property

    <Column(Storage:="_Model", DbType:="Char(36)")> _
    Public Property Model() As String
        Get
            Return Me._Model
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Model, value) = False) Then
                Me._Model = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable VarChar(50) column; an unset value stays Nothing.
    ''' </summary>
    <Column(Storage:="_szStateName", DbType:="VarChar(50)")> _
    Public Property szStateName() As String
        Get
            Return Me._szStateName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szStateName, value) = False) Then
                Me._szStateName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same nullable VarChar(50) mapping as szStateName.
    ''' </summary>
    <Column(Storage:="_szCounty", DbType:="VarChar(50)")> _
    Public Property szCounty() As String
        Get
            Return Me._szCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCounty, value) = False) Then
                Me._szCounty = value
            End If
        End Set
    End Property
End Class

' Maps each row of the database view dbo.ViewStorageLotLocation to one plain object that LINQ to
' SQL can return from a query. The Table attribute names the view, and each ColumnAttribute ties a
' property to a column. Its Storage setting names the private field that LINQ to SQL fills
' directly when it reads a row. No column is marked IsPrimaryKey, so these objects are not
' identity-tracked and SubmitChanges will not insert, update or delete them. The class raises no
' change events, so setting a property only alters the in-memory copy.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.ViewStorageLotLocation")>  _
Public Class ViewStorageLotLocation_All

    Private _lOCID As Integer

    Private _lCompanyLotLocationID As Integer

    Private _szLotLocationName As String

    Private _szLotAddress1 As String

    Private _szLotAddress2 As String

    Private _szLotCounty As String

    Private _szLotCity As String

    Private _sStateCode As String

    Private _szLotZipcode As String

    Private _lLotStateID As Integer

    ''' <summary>
    ''' Nullable because the mapped column is Int without NOT NULL. A NULL in the row arrives as
    ''' Nothing rather than 0, so callers must check HasValue before reading Value.
    ''' </summary>
    Private _lLotCountryID As System.Nullable(Of Integer)

    Private _szDisplay As String

    Private _lLotInspectionID As System.Nullable(Of Integer)

    Private _lLotInspectionPermissionID As System.Nullable(Of Integer)

    Private _PermissionOCID As System.Nullable(Of Integer)

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor to create one instance per row before it
    ''' writes the fields named in the Storage settings.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' The comparison only skips writing a value that is already there. Nothing is notified
            ' either way, so both paths leave the same state.
            If ((Me._lOCID = value) _
                        = False) Then
                Me._lOCID = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLotLocationID", DbType:="Int NOT NULL")> _
    Public Property lCompanyLotLocationID() As Integer
        Get
            Return Me._lCompanyLotLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyLotLocationID = value) _
                        = False) Then
                Me._lCompanyLotLocationID = value

            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False declares the column non-null. A String mapping without it, as on
    ''' szLotAddress2, counts as nullable. DbType serves SQL typing only, so the setter neither
    ''' trims nor rejects text longer than 50 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotLocationName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLotLocationName() As String
        Get
            Return Me._szLotLocationName
        End Get
        Set(ByVal value As String)
            ' This is the shared String.Equals overload, so Nothing on either side is handled.
            ' Nothing equals Nothing, but Nothing never equals "", so changing between the two
            ' does store the new value.
            If (String.Equals(Me._szLotLocationName, value) = False) Then
                Me._szLotLocationName = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotAddress1", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLotAddress1() As String
        Get
            Return Me._szLotAddress1
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotAddress1, value) = False) Then
                Me._szLotAddress1 = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotAddress2", DbType:="VarChar(50)")> _
    Public Property szLotAddress2() As String
        Get
            Return Me._szLotAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotAddress2, value) = False) Then
                Me._szLotAddress2 = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotCounty", DbType:="VarChar(50)")> _
    Public Property szLotCounty() As String
        Get
            Return Me._szLotCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotCounty, value) = False) Then
                Me._szLotCounty = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotCity", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szLotCity() As String
        Get
            Return Me._szLotCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotCity, value) = False) Then
                Me._szLotCity = value

            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(2) is fixed length, so SQL Server pads shorter values with spaces. A one-letter value
    ''' is read back as that letter followed by one space.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=False)> _
    Public Property sStateCode() As String
        Get
            Return Me._sStateCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sStateCode, value) = False) Then
                Me._sStateCode = value

            End If
        End Set
    End Property

    ''' <summary>
    ''' Held as text rather than a number, so leading zeros survive. VarChar(10) allows up to ten
    ''' characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLotZipcode", DbType:="VarChar(10) NOT NULL", CanBeNull:=False)> _
    Public Property szLotZipcode() As String
        Get
            Return Me._szLotZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLotZipcode, value) = False) Then
                Me._szLotZipcode = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotStateID", DbType:="Int NOT NULL")> _
    Public Property lLotStateID() As Integer
        Get
            Return Me._lLotStateID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lLotStateID = value) _
                        = False) Then
                Me._lLotStateID = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotCountryID", DbType:="Int")> _
    Public Property lLotCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lLotCountryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable(Of Integer).Equals treats two empty values as equal and an empty value as
            ' unequal to every number, including 0. Going from Nothing to 0 therefore counts as a
            ' change.
            If (Me._lLotCountryID.Equals(value) = False) Then
                Me._lLotCountryID = value

            End If
        End Set
    End Property

    ''' <summary>
    ''' At 252 characters and nullable, szDisplay is wider than any other text column mapped here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDisplay", DbType:="VarChar(252)")> _
    Public Property szDisplay() As String
        Get
            Return Me._szDisplay
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szDisplay, value) = False) Then
                Me._szDisplay = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotInspectionID", DbType:="Int")> _
    Public Property lLotInspectionID() As System.Nullable(Of Integer)
        Get
            Return Me._lLotInspectionID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lLotInspectionID.Equals(value) = False) Then
                Me._lLotInspectionID = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotInspectionPermissionID", DbType:="Int")> _
    Public Property lLotInspectionPermissionID() As System.Nullable(Of Integer)
        Get
            Return Me._lLotInspectionPermissionID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lLotInspectionPermissionID.Equals(value) = False) Then
                Me._lLotInspectionPermissionID = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PermissionOCID", DbType:="Int")> _
    Public Property PermissionOCID() As System.Nullable(Of Integer)
        Get
            Return Me._PermissionOCID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._PermissionOCID.Equals(value) = False) Then
                Me._PermissionOCID = value

            End If
        End Set
    End Property


End Class

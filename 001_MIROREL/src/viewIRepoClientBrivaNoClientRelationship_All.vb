' Gives LINQ to SQL a typed shape for the rows of a SQL Server view, so a DataContext query can
' return one object per row. Each Column attribute names a private Storage field, which LINQ to
' SQL fills directly while reading, so the setter logic runs only when other code assigns a
' property. Five columns are NOT NULL and use non-nullable types, while bytNASRelationship is the
' one column that may arrive as Nothing.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Maps the view dbo.viewIRepoClientBrivaNoClientRelationship. No column is marked IsPrimaryKey, so
''' LINQ to SQL treats the type as read-only and returns identical rows as separate objects.
''' </summary>
<Table(Name:="dbo.viewIRepoClientBrivaNoClientRelationship")> _
Public Class viewIRepoClientBrivaNoClientRelationship_All
    Private _lOCID As Integer

    Private _lIRepoCompanyLocationID As Integer

    Private _lBrivaNoClientCompanyID As Integer

    Private _lCompanyID As Integer

    Private _szCompanyName As String

    Private _bytNASRelationship? As Byte

    Public Sub New()
    End Sub

    ''' <summary>
    ''' No Name is set on any Column, so the SQL column name is taken from the property name;
    ''' renaming a property changes the column it reads unless Name is added. Int NOT NULL maps to a
    ''' plain Integer, and a NULL arriving here would make materialization throw.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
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

    <Column(Storage:="_lIRepoCompanyLocationID", DbType:="Int NOT NULL")> _
    Public Property lIRepoCompanyLocationID() As Integer
        Get
            Return Me._lIRepoCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lIRepoCompanyLocationID = value) = False) Then
                Me._lIRepoCompanyLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lBrivaNoClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property lBrivaNoClientCompanyID() As Integer
        Get
            Return Me._lBrivaNoClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lBrivaNoClientCompanyID = value) = False) Then
                Me._lBrivaNoClientCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")> _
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

    <Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares ordinally and accepts Nothing on either side, so
            ' "abc" over "ABC" is stored, and Nothing over "" is stored too.
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytNASRelationship", DbType:="TinyInt")> _
    Public Property bytNASRelationship() As Byte?
        Get
            Return Me._bytNASRelationship
        End Get
        Set(ByVal value As Byte?)
            ' Nullable Equals treats two Nothing values as equal and Nothing versus 0 as
            ' different, so assigning 0 over Nothing stores it.
            If (Me._bytNASRelationship.Equals(value) = False) Then
                Me._bytNASRelationship = value
            End If
        End Set
    End Property

End Class

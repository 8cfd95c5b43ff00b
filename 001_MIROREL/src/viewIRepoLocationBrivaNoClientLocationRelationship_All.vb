' Lets a LINQ to SQL DataContext read rows of a SQL Server view into typed objects with seven
' mapped columns. LINQ to SQL writes each value straight into the field named by Storage, so the
' compare-then-assign setters do not run during loading and raise no change notification when they
' do run. Six columns are NOT NULL; bytNASRelationship is the single nullable column, typed Byte?.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Maps the view dbo.viewIRepoLocationBrivaNoClientLocationRelationship. With no IsPrimaryKey
''' column, LINQ to SQL treats the type as read-only and keeps no identity cache, so duplicate rows
''' become separate objects.
''' </summary>
<Table(Name:="dbo.viewIRepoLocationBrivaNoClientLocationRelationship")> _
Public Class viewIRepoLocationBrivaNoClientLocationRelationship_All
    Private _lOCID As Integer

    Private _lIRepoCompanyLocationID As Integer

    ''' <summary>
    ''' Both this and lBrivaNoClientCompanyID are NOT NULL Integer, so every loaded row carries a
    ''' client location ID and a client company ID, and neither can be Nothing.
    ''' </summary>
    Private _lBrivaNoClientLocationID As Integer

    ''' <summary>
    ''' VarChar(70) with CanBeNull False, so LINQ to SQL treats the column as required and the
    ''' string holds at most 70 characters.
    ''' </summary>
    Private _szLocationName As String

    Private _szCompanyName As String

    Private _lBrivaNoClientCompanyID As Integer

    Private _bytNASRelationship? As Byte

    Public Sub New()
    End Sub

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

    <Column(Storage:="_lBrivaNoClientLocationID", DbType:="Int NOT NULL")> _
    Public Property lBrivaNoClientLocationID() As Integer
        Get
            Return Me._lBrivaNoClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lBrivaNoClientLocationID = value) = False) Then
                Me._lBrivaNoClientLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal and case-sensitive and tolerates Nothing, so
            ' "North" replacing "north" counts as a change and is stored.
            If (String.Equals(Me._szLocationName, value) = False) Then
                Me._szLocationName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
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

    ''' <summary>
    ''' Columns bind by the property name, not by their order in the class, so this property being
    ''' declared after the name columns has no effect on loading.
    ''' </summary>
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

    ''' <summary>
    ''' TinyInt allows 0 to 255, and Byte? adds Nothing for NULL. In VB, testing bytNASRelationship
    ''' = 1 when it is Nothing yields Nothing, which an If treats as False, so a Nothing row falls
    ''' into the Else branch.
    ''' </summary>
    <Column(Storage:="_bytNASRelationship", DbType:="TinyInt")> _
    Public Property bytNASRelationship() As Byte?
        Get
            Return Me._bytNASRelationship
        End Get
        Set(ByVal value As Byte?)
            If (Me._bytNASRelationship.Equals(value) = False) Then
                Me._bytNASRelationship = value
            End If
        End Set
    End Property

End Class

Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.viewRelatedOutsourceUsers.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class ViewRelatedOutsourceUsers_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared by all instances, so the attribute model is built once.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        ' The context takes the caller's connection and leaves it open or closed as it was.
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property viewRelatedOutsourceUser_ALLs() As Table(Of viewRelatedOutsourceUser_ALL)
        Get
            ' Each enumeration of a query on this table runs a new SELECT against the view.
            Return Me.GetTable(Of viewRelatedOutsourceUser_ALL)
        End Get
    End Property
End Class

''' <summary>
''' The vendor users related to a company.
''' </summary>
<Table(Name:="dbo.viewRelatedOutsourceUsers")>
Public Class viewRelatedOutsourceUser_ALL
    ''' <summary>
    ''' No member of this class is marked IsPrimaryKey, so the context treats its rows as read-only
    ''' and keeps no identity for them.
    ''' </summary>
    Private _lRelatedOutsourceUsersID As Integer

    ''' <summary>
    ''' The company is never NULL here, so a query can filter on lCompanyID = 12 without a HasValue
    ''' check.
    ''' </summary>
    Private _lCompanyID As Integer

    ''' <summary>
    ''' This is VarChar(70) and may be Nothing, like the location name.
    ''' </summary>
    Private _szCompanyName As String

    Private _szLocationName As String

    ''' <summary>
    ''' This is up to 100 characters, and Nothing when the view gives NULL.
    ''' </summary>
    Private _szFullName As String

    <Column(Storage:="_lRelatedOutsourceUsersID", DbType:="Int NOT NULL")>
    Public Property lRelatedOutsourceUsersID() As Integer
        Get
            Return Me._lRelatedOutsourceUsersID
        End Get
        Set(value As Integer)
            ' The field is written only on a different value. There are no change events, so the
            ' comparison only spares a needless write.
            If ((Me._lRelatedOutsourceUsersID = value) = False) Then
                Me._lRelatedOutsourceUsersID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set(value As Integer)
            If ((Me._lCompanyID = value) = False) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szCompanyName", DbType:="VarChar(70)")>
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(value As String)
            ' The comparison is ordinal and case-sensitive. Nothing equals only Nothing, and ""
            ' differs from Nothing.
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLocationName", DbType:="VarChar(70)")>
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(value As String)
            If (String.Equals(Me._szLocationName, value) = False) Then
                Me._szLocationName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szFullName", DbType:="VarChar(100)")>
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                ' The name is stored as given, with no trimming and no length check against
                ' VarChar(100).
                Me._szFullName = value
            End If
        End Set
    End Property
End Class

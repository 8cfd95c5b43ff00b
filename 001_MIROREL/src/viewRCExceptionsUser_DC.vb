Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.viewRCExceptionsUser.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class viewRCExceptionsUserDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared by all instances, so the attribute model is built once.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    Public Sub New(ByVal connection As String)
        ' The context opens and closes its own connection from this string for each query.
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property viewRCExceptionsUser_Alls() As Table(Of viewRCExceptionsUser_All)
        Get
            ' The class mapped here has no key, so this table serves queries only.
            Return Me.GetTable(Of viewRCExceptionsUser_All)
        End Get
    End Property
End Class

''' <summary>
''' Mobile client errors, filtered by the login that reported them.
''' </summary>
<Table(Name:="dbo.viewRCExceptionsUser")>
Public Class viewRCExceptionsUser_All
    ''' <summary>
    ''' This is VarChar(50) and may be Nothing when the column is NULL.
    ''' </summary>
    Private _szInsertID As String

    ''' <summary>
    ''' This is the only column mapped. A query can filter on it and project it, and any other
    ''' column of the view is not read into the object.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            ' This is an ordinal, case-sensitive compare, so logins differing only in case are
            ' different values. The class has no events, so a set only updates the field.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me._szInsertID = value
            End If
        End Set
    End Property
End Class

' Opens a LINQ to SQL context in which every constructor hands its connection to the base
' DataContext along with a mapping source, and exposes two entity tables through read-only
' properties.
Option Strict On
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Database(Name:="BrivaNo_Test")>
Public Class ValidLPRType_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Created once and shared by all instances of this context, so the attribute mapping is built
    ''' once for the type rather than once per context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' This opens the same BrivaNoConnectionString setting that the provider-name context uses.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    ''' <summary>
    ''' The parameter hides the shared field, so this overload uses the caller's mapping source
    ''' instead.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblValidLPRType_Alls As System.Data.Linq.Table(Of tblValidLPRType_All)
        Get
            Return Me.GetTable(Of tblValidLPRType_All)()
        End Get
    End Property

    Public ReadOnly Property tblValidLPRType_Lists As System.Data.Linq.Table(Of tblValidLPRType_List)
        Get
            Return Me.GetTable(Of tblValidLPRType_List)()
        End Get
    End Property
End Class

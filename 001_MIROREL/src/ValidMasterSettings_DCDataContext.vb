' Defines a LINQ to SQL DataContext that connects through the BrivaNoConnectionString setting, a
' connection string or an IDbConnection. It exposes two entity types as Table(Of T) properties,
' each obtained from GetTable for querying and change tracking.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidMasterSettings_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared so the constructors without a mapping parameter reuse one attribute-based mapping
    ''' source.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource()
    
    ''' <summary>
    ''' Default connection string from the BrivaNoConnectionString application setting.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The parameter shadows the shared field, so these overloads use the caller's mapping source.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public ReadOnly Property tblValidMasterSetting_Alls() As Table(Of tblValidMasterSetting_All)
        Get
            Return Me.GetTable(Of tblValidMasterSetting_All)
        End Get
    End Property
    
    Public ReadOnly Property tblValidMasterSetting_Lists() As Table(Of tblValidMasterSetting_List)
        Get
            Return Me.GetTable(Of tblValidMasterSetting_List)
        End Get
    End Property
End Class

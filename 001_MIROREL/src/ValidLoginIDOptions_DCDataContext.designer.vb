Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Database(Name:="BrivaNo_Test")> _
Public Class ValidLoginIDOptions_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public ReadOnly Property tblValidLoginIDOption_Lists() As System.Data.Linq.Table(Of tblValidLoginIDOption_List)
        Get
            Return Me.GetTable(Of tblValidLoginIDOption_List)
        End Get
    End Property
    
    Public ReadOnly Property tblValidLoginIDOption_Alls() As System.Data.Linq.Table(Of tblValidLoginIDOption_All)
        Get
            Return Me.GetTable(Of tblValidLoginIDOption_All)
        End Get
    End Property
End Class

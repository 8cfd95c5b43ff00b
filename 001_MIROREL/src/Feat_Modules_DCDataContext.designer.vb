Option Strict On
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class Feat_Modules_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString1, mappingSource)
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
    
    Public ReadOnly Property tblValidModuleChargeType_Lists() As System.Data.Linq.Table(Of tblValidModuleChargeType_List)
        Get
            Return Me.GetTable(Of tblValidModuleChargeType_List)
        End Get
    End Property
    
    Public ReadOnly Property tblValidModuleBillingCycle_Lists() As System.Data.Linq.Table(Of tblValidModuleBillingCycle_List)
        Get
            Return Me.GetTable(Of tblValidModuleBillingCycle_List)
        End Get
    End Property
    
    Public ReadOnly Property tblModuleHistory_Lists() As System.Data.Linq.Table(Of tblModuleHistory_List)
        Get
            Return Me.GetTable(Of tblModuleHistory_List)
        End Get
    End Property
    
    Public ReadOnly Property tblValidModuleBillingType_Lists() As System.Data.Linq.Table(Of tblValidModuleBillingType_List)
        Get
            Return Me.GetTable(Of tblValidModuleBillingType_List)
        End Get
    End Property
    
    Public ReadOnly Property ViewModuleCompanyBilling_Lists() As System.Data.Linq.Table(Of ViewModuleCompanyBilling_List)
        Get
            Return Me.GetTable(Of ViewModuleCompanyBilling_List)
        End Get
    End Property
    
    Public ReadOnly Property tblModuleCompanyBilling_Alls() As System.Data.Linq.Table(Of tblModuleCompanyBilling_All)
        Get
            Return Me.GetTable(Of tblModuleCompanyBilling_All)
        End Get
    End Property
    
    Public ReadOnly Property ViewModuleBilling_Alls() As System.Data.Linq.Table(Of ViewModuleBilling_All)
        Get
            Return Me.GetTable(Of ViewModuleBilling_All)
        End Get
    End Property
    
    Public ReadOnly Property tblModuleBilling_Alls() As System.Data.Linq.Table(Of tblModuleBilling_All)
        Get
            Return Me.GetTable(Of tblModuleBilling_All)
        End Get
    End Property
    
    Public ReadOnly Property tblModule_Alls() As System.Data.Linq.Table(Of tblModule_All)
        Get
            Return Me.GetTable(Of tblModule_All)
        End Get
    End Property
    
    Public ReadOnly Property viewModule_Alls() As System.Data.Linq.Table(Of viewModule_All)
        Get
            Return Me.GetTable(Of viewModule_All)
        End Get
    End Property
End Class

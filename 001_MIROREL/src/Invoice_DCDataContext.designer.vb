Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.SqlClient
Imports System.Linq.Expressions
Imports Common.Constants.TableConstants
Imports System.Data.Linq.Mapping


<Database(Name:="BrivaNo_Test")> _
Public Class Invoice_DCDataContext
    Inherits System.Data.Linq.DataContext

    Private Shared mappingSource As MappingSource = New AttributeMappingSource()

    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property tblInvoice_Alls() As Table(Of tblInvoice_All)
        Get
            Return Me.GetTable(Of tblInvoice_All)()
        End Get
    End Property

    Public ReadOnly Property tblInvoice_Loads() As Table(Of tblInvoice_Load)
        Get
            Return Me.GetTable(Of tblInvoice_Load)()
        End Get
    End Property

    Public ReadOnly Property tblInvoice_Load_2s() As Table(Of tblInvoice_Load_2)
        Get
            Return Me.GetTable(Of tblInvoice_Load_2)()
        End Get
    End Property
End Class

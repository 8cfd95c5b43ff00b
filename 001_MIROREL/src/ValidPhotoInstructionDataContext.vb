' Opens a LINQ to SQL context over the photo instruction table, with a full-row entity table and a
' list box entity table. Each constructor passes a connection and a mapping source to DataContext,
' and the overloads without a mapping source use the shared attribute mapping.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class ValidPhotoInstructionDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared by all instances, so the mapping metadata taken from the attributes is built only
	''' once.
	''' </summary>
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
	
	''' <summary>
	''' Lets a caller supply another mapping source, such as an XmlMappingSource, in place of the
	''' attributes.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblValidPhotoInstruction_Alls() As System.Data.Linq.Table(Of tblValidPhotoInstruction_All)
		Get
			Return Me.GetTable(Of tblValidPhotoInstruction_All)
		End Get
	End Property
	
	Public ReadOnly Property tblValidPhotoInstruction_ListBoxes() As System.Data.Linq.Table(Of tblValidPhotoInstruction_ListBox)
		Get
			Return Me.GetTable(Of tblValidPhotoInstruction_ListBox)
		End Get
	End Property
	
End Class

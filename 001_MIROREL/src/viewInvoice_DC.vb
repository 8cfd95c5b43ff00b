' Connects LINQ to SQL to dbo.tblIRepoCompanyLocationRelationship and to the viewInvoice_All
' mapping through one context. tblIRepoCompanyLocationRelationship_Con has a server-generated
' primary key, so unlike the view mappings it can be inserted, updated and deleted through
' SubmitChanges. Its setters raise PropertyChanging before and PropertyChanged after each real
' change, which lets the context's change tracker record original values and notice edits.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The parameterless constructor reads BrivaNo_TestConnectionString6, a different setting from the
''' one the other two contexts use.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class viewInvoice_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString6, mappingSource)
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
	
	Public ReadOnly Property tblIRepoCompanyLocationRelationship_Cons As System.Data.Linq.Table(Of tblIRepoCompanyLocationRelationship_Con)
		Get
			Return Me.GetTable(Of tblIRepoCompanyLocationRelationship_Con)
		End Get
	End Property
	
	Public ReadOnly Property viewInvoice_Alls As System.Data.Linq.Table(Of viewInvoice_All)
		Get
			Return Me.GetTable(Of viewInvoice_All)
		End Get
	End Property
End Class


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblIRepoCompanyLocationRelationship")>  _
Public Class tblIRepoCompanyLocationRelationship_Con
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name serves every PropertyChanging raise, so
	''' each set allocates nothing for this event, but a handler cannot tell from it which property
	''' is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lIRepoCompanyLocationRelationshipID As Integer
	
	Private _lOCID As Integer
	
	Private _lBrivaNoClientCompanyID As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IDENTITY column: LINQ to SQL leaves it out of the INSERT and, through AutoSync OnInsert,
	''' copies the generated number back into the field after SubmitChanges, so any value assigned
	''' before the insert is replaced.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoCompanyLocationRelationshipID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lIRepoCompanyLocationRelationshipID() As Integer
		Get
			Return Me._lIRepoCompanyLocationRelationshipID
		End Get
		Set
			If ((Me._lIRepoCompanyLocationRelationshipID = value)  _
						= false) Then
				' Raised before the field is written so the tracker can keep the old value; moving
				' it after the assignment would let the tracker see only the new one.
				Me.SendPropertyChanging
				Me._lIRepoCompanyLocationRelationshipID = value
				Me.SendPropertyChanged("lIRepoCompanyLocationRelationshipID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBrivaNoClientCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lBrivaNoClientCompanyID() As Integer
		Get
			Return Me._lBrivaNoClientCompanyID
		End Get
		Set
			If ((Me._lBrivaNoClientCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lBrivaNoClientCompanyID = value
				Me.SendPropertyChanged("lBrivaNoClientCompanyID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the
		' event; it is Nothing when no handler is attached, and then nothing is raised.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' A new args object carries the changed property's name for each raise, such as
			' "lOCID" from the lOCID setter.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

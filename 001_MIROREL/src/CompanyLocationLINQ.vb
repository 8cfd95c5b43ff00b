' Maps dbo.tblCompanyLocation for LINQ to SQL through CompanyLocation_DCDataContext, which exposes
' typed tables for tblCompanyLocation_ListBox and tblCompanyLocation_All.
' tblCompanyLocation_ListBox maps six columns, so queries through it select only those. Its
' setters act only when a value differs: they raise PropertyChanging, store the value, then raise
' PropertyChanged. This lets the context keep original values and send only changed columns on
' SubmitChanges.
Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Partial Public Class CompanyLocation_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared by every context built without an explicit mapping source, so attribute metadata for
	''' both entity types is read once and reused.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	#Region "Extensibility Method Definitions"
	
	#End Region
	
	Public Sub New()
		' The connection comes from the BrivaNoConnectionString setting, the same one the image
		' context uses.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The parameter hides the shared field, so the caller's mapping replaces the attribute-based
	''' one.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Each property returns the context's Table for its own entity type; inserts and deletes made
	''' through either take effect at the next SubmitChanges.
	''' </summary>
	Public ReadOnly Property tblCompanyLocation_ListBoxes() As System.Data.Linq.Table(Of tblCompanyLocation_ListBox)
		Get
			Return Me.GetTable(Of tblCompanyLocation_ListBox)()
		End Get
	End Property
	
	Public ReadOnly Property tblCompanyLocation_Alls() As System.Data.Linq.Table(Of tblCompanyLocation_All)
		Get
			Return Me.GetTable(Of tblCompanyLocation_All)()
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompanyLocation")> _
Partial Public Class tblCompanyLocation_ListBox
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared empty-name argument is reused for every PropertyChanging raise.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCompanyLocationID As Integer
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	Private _szLocationName As String
	
	Private _szAccountingCode As String
	
	Private _bytDisabled As System.Nullable(Of Byte)
	
	Private _bytDisabledLocation As System.Nullable(Of Byte)
	
	#Region "Extensibility Method Definitions"
	
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key without IsDbGenerated, so the value must be set on the object before it is
	''' inserted; it defaults to 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lCompanyLocationID() As Integer
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If ((Me._lCompanyLocationID = value)  _
						=false) Then
				Me.SendPropertyChanging
				Me._lCompanyLocationID = value
				Me.SendPropertyChanged("lCompanyLocationID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable, unlike the NOT NULL lCompanyID key of tblCompany_ListBox, so joins between the two
	''' must account for Nothing, which is stored as NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
	Public Property lCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyID
		End Get
		Set
			If (Me._lCompanyID.Equals(value)=false) Then
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull is false for this VarChar(70) NOT NULL column, so a name must be set before
	''' submitting.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szLocationName() As String
		Get
			Return Me._szLocationName
		End Get
		Set
			If (String.Equals(Me._szLocationName, value)=false) Then
				Me.SendPropertyChanging
				Me._szLocationName = value
				Me.SendPropertyChanged("szLocationName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAccountingCode", DbType:="VarChar(25)")>  _
	Public Property szAccountingCode() As String
		Get
			Return Me._szAccountingCode
		End Get
		Set
			If (String.Equals(Me._szAccountingCode, value)=false) Then
				Me.SendPropertyChanging
				Me._szAccountingCode = value
				Me.SendPropertyChanged("szAccountingCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable TinyInt holding 0 to 255 or Nothing; in SQL a comparison such as bytDisabled = 0
	''' does not match rows where the column is NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabled", DbType:="TinyInt")>  _
	Public Property bytDisabled() As System.Nullable(Of Byte)
		Get
			Return Me._bytDisabled
		End Get
		Set
			' Nothing to 0 is a change and raises both events, while 0 to 0 raises none.
			If (Me._bytDisabled.Equals(value)=false) Then
				Me.SendPropertyChanging
				Me._bytDisabled = value
				Me.SendPropertyChanged("bytDisabled")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisabledLocation", DbType:="TinyInt")>  _
	Public Property bytDisabledLocation() As System.Nullable(Of Byte)
		Get
			Return Me._bytDisabledLocation
		End Get
		Set
			If (Me._bytDisabledLocation.Equals(value)=false) Then
				Me.SendPropertyChanging
				Me._bytDisabledLocation = value
				Me.SendPropertyChanged("bytDisabledLocation")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before the field changes so the tracker can copy the original value first.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					=false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					=false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

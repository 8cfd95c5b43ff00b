' Maps SQL Server objects to classes for LINQ to SQL: viewModule_All reads rows of dbo.viewModule,
' while tblModuleUser_List and tblModuleUserAccess_List map the dbo.tblModuleUser and
' dbo.tblModuleUserAccess tables. Feat_ModuleUser_DCDataContext ties these classes to a database
' through one shared attribute-based mapping and exposes four entity tables as properties for
' querying and SubmitChanges. The context fills entities by writing straight into the private
' storage fields named in each Column attribute. The two table classes raise PropertyChanging
' before each field write and PropertyChanged after it, which lets the context track edits.
' viewModule_All raises no events and maps no key.
Imports Microsoft.VisualBasic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' No column is marked IsPrimaryKey, so LINQ to SQL treats this type as read-only and rejects any
''' insert, update or delete of it on SubmitChanges. Without events, property edits only change the
''' in-memory object.
''' </summary>
<Table(Name:="dbo.viewModule")> _
Public Class viewModule_All
    Private _lModuleID As Integer

    Private _szText As String

    Private _szDescription As String

    Private _szToolTip As String

    Private _bytDisableModule As Byte

    Private _szModuleChargeName As String

    Private _lModuleChargeType As Short

    Private _szNavigateURL As String

    Private _bytAllowDiscount As Byte

    Private _lSemiAnnualDiscount As Integer

    Private _lAnnualDiscount As Integer

    Private _cSetupFees As Decimal

    Private _cChargeFees As Decimal

    Private _lModuleCompanyTypeID As Integer

    Private _lBillingType As Integer

    Private _lModuleExtensionID As Integer

    Private _bytDisable As System.Nullable(Of Boolean)

    Private _iSequence As System.Nullable(Of Short)

    Private _ModuleFees As Decimal

    Private _bytDetails As System.Nullable(Of Boolean)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage names the private field that LINQ to SQL writes when it builds an object from a row.
    ''' That bypasses the setter, so the setter logic runs only when application code assigns the
    ''' property.
    ''' </summary>
    <Column(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set(ByVal value As Integer)
            ' The equality guard only skips redundant writes here, because this class raises no
            ' change events.
            If ((Me._lModuleID = value) _
                        = False) Then
                Me._lModuleID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=false records the NOT NULL column, but the setter still accepts Nothing, so only
    ''' the mapping carries this rule.
    ''' </summary>
    <Column(Storage:="_szText", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szText() As String
        Get
            Return Me._szText
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals handles Nothing on either side, so assigning Nothing over
            ' Nothing is skipped and does not throw.
            If (String.Equals(Me._szText, value) = False) Then
                Me._szText = value
            End If
        End Set
    End Property

    <Column(Storage:="_szDescription", DbType:="VarChar(1024)")> _
    Public Property szDescription() As String
        Get
            Return Me._szDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szDescription, value) = False) Then
                Me._szDescription = value
            End If
        End Set
    End Property

    <Column(Storage:="_szToolTip", DbType:="VarChar(1024)")> _
    Public Property szToolTip() As String
        Get
            Return Me._szToolTip
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szToolTip, value) = False) Then
                Me._szToolTip = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so this column can hold any value from 0 to 255, not only 0 and 1.
    ''' </summary>
    <Column(Storage:="_bytDisableModule", DbType:="TinyInt NOT NULL")> _
    Public Property bytDisableModule() As Byte
        Get
            Return Me._bytDisableModule
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytDisableModule = value) _
                        = False) Then
                Me._bytDisableModule = value
            End If
        End Set
    End Property

    <Column(Storage:="_szModuleChargeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szModuleChargeName() As String
        Get
            Return Me._szModuleChargeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szModuleChargeName, value) = False) Then
                Me._szModuleChargeName = value
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleChargeType", DbType:="SmallInt NOT NULL")> _
    Public Property lModuleChargeType() As Short
        Get
            Return Me._lModuleChargeType
        End Get
        Set(ByVal value As Short)
            If ((Me._lModuleChargeType = value) _
                        = False) Then
                Me._lModuleChargeType = value
            End If
        End Set
    End Property

    <Column(Storage:="_szNavigateURL", DbType:="VarChar(512)")> _
    Public Property szNavigateURL() As String
        Get
            Return Me._szNavigateURL
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szNavigateURL, value) = False) Then
                Me._szNavigateURL = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytAllowDiscount", DbType:="TinyInt NOT NULL")> _
    Public Property bytAllowDiscount() As Byte
        Get
            Return Me._bytAllowDiscount
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytAllowDiscount = value) _
                        = False) Then
                Me._bytAllowDiscount = value
            End If
        End Set
    End Property

    <Column(Storage:="_lSemiAnnualDiscount", DbType:="Int NOT NULL")> _
    Public Property lSemiAnnualDiscount() As Integer
        Get
            Return Me._lSemiAnnualDiscount
        End Get
        Set(ByVal value As Integer)
            If ((Me._lSemiAnnualDiscount = value) _
                        = False) Then
                Me._lSemiAnnualDiscount = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAnnualDiscount", DbType:="Int NOT NULL")> _
    Public Property lAnnualDiscount() As Integer
        Get
            Return Me._lAnnualDiscount
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAnnualDiscount = value) _
                        = False) Then
                Me._lAnnualDiscount = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Money maps to Decimal, which keeps fees out of floating-point rounding in .NET.
    ''' </summary>
    <Column(Storage:="_cSetupFees", DbType:="Money NOT NULL")> _
    Public Property cSetupFees() As Decimal
        Get
            Return Me._cSetupFees
        End Get
        Set(ByVal value As Decimal)
            If ((Me._cSetupFees = value) _
                        = False) Then
                Me._cSetupFees = value
            End If
        End Set
    End Property

    <Column(Storage:="_cChargeFees", DbType:="Money NOT NULL")> _
    Public Property cChargeFees() As Decimal
        Get
            Return Me._cChargeFees
        End Get
        Set(ByVal value As Decimal)
            If ((Me._cChargeFees = value) _
                        = False) Then
                Me._cChargeFees = value
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleCompanyTypeID", DbType:="Int NOT NULL")> _
    Public Property lModuleCompanyTypeID() As Integer
        Get
            Return Me._lModuleCompanyTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleCompanyTypeID = value) _
                        = False) Then
                Me._lModuleCompanyTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lBillingType", DbType:="Int NOT NULL")> _
    Public Property lBillingType() As Integer
        Get
            Return Me._lBillingType
        End Get
        Set(ByVal value As Integer)
            If ((Me._lBillingType = value) _
                        = False) Then
                Me._lBillingType = value
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleExtensionID", DbType:="Int NOT NULL")> _
    Public Property lModuleExtensionID() As Integer
        Get
            Return Me._lModuleExtensionID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleExtensionID = value) _
                        = False) Then
                Me._lModuleExtensionID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A NULL in this Bit column loads as a Nullable(Of Boolean) with HasValue False, which is
    ''' distinct from a stored False.
    ''' </summary>
    <Column(Storage:="_bytDisable", DbType:="Bit")> _
    Public Property bytDisable() As System.Nullable(Of Boolean)
        Get
            Return Me._bytDisable
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Nullable.Equals treats two empty values as equal, so Nothing over Nothing is
            ' skipped. An empty value compared with False counts as a change.
            If (Me._bytDisable.Equals(value) = False) Then
                Me._bytDisable = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt allows NULL here, so callers that sort or compare by iSequence must handle rows
    ''' with no value.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt")> _
    Public Property iSequence() As System.Nullable(Of Short)
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iSequence.Equals(value) = False) Then
                Me._iSequence = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike cSetupFees and cChargeFees, this money column has no prefix in its name, but it is
    ''' mapped and loaded the same way, as NOT NULL.
    ''' </summary>
    <Column(Storage:="_ModuleFees", DbType:="Money NOT NULL")> _
    Public Property ModuleFees() As Decimal
        Get
            Return Me._ModuleFees
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ModuleFees = value) _
                        = False) Then
                Me._ModuleFees = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytDetails", DbType:="Bit")> _
    Public Property bytDetails() As System.Nullable(Of Boolean)
        Get
            Return Me._bytDetails
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._bytDetails.Equals(value) = False) Then
                Me._bytDetails = value
            End If
        End Set
    End Property
End Class


''' <summary>
''' Each instance carries its own identity cache and change tracker. Entities fetched through one
''' context are tracked only by that context.
''' </summary>
<global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class Feat_ModuleUser_DCDataContext
    Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' AttributeMappingSource reads the Table and Column attributes into a model. Because the field
	''' is Shared, every context built without an explicit mapping source reuses that one model
	''' instead of rebuilding it.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
  	Public Sub New()
		' The connection string comes from the BrivaNoConnectionString setting. A context opens
		' connections as it needs them and should be disposed after its unit of work.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	''' <summary>
	''' Uses the given connection string in place of the configured one, with the same shared
	''' mapping.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Runs queries over a connection the caller already has, which lets the context share that
	''' connection with other data access. The caller stays responsible for the connection.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter shadows the Shared field, so the caller's mapping is used and
	''' the attribute model is ignored.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' GetTable returns the context's table for the entity type. Queries written against these
	''' properties share the context's identity cache and change tracking.
	''' </summary>
	Public ReadOnly Property tblModuleUser_Lists() As System.Data.Linq.Table(Of tblModuleUser_List)
		Get
			Return Me.GetTable(Of tblModuleUser_List)()
		End Get
	End Property
	
	Public ReadOnly Property tblModuleUserAccess_Lists() As System.Data.Linq.Table(Of tblModuleUserAccess_List)
		Get
			Return Me.GetTable(Of tblModuleUserAccess_List)()
		End Get
	End Property
	
	Public ReadOnly Property tblModuleUserAccess_Alls() As System.Data.Linq.Table(Of tblModuleUserAccess_All)
		Get
			Return Me.GetTable(Of tblModuleUserAccess_All)()
		End Get
	End Property
	
	Public ReadOnly Property tblModuleUser_Alls() As System.Data.Linq.Table(Of tblModuleUser_All)
		Get
			Return Me.GetTable(Of tblModuleUser_All)()
		End Get
	End Property
End Class
	

''' <summary>
''' Each instance stands for one dbo.tblModuleUser row. The change events let the context snapshot a
''' row before its first edit and mark it modified for the next SubmitChanges.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleUser")>  _
Public Class tblModuleUser_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is raised before every change, which avoids
	''' allocating event args on each setter call.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lModuleUserID As Integer
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lModuleID As Integer
	
	Private _lTotalUsers As Integer
	
	Private _bytActivated As Byte
	
	Private _dtActivationDate As System.Nullable(Of Date)
	
	Private _dtRenewalDate As System.Nullable(Of Date)
	
    Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database assigns this identity key. IsDbGenerated keeps it out of the INSERT, and
	''' AutoSync.OnInsert reads the new value back into the object once SubmitChanges inserts the
	''' row. A new object keeps 0 until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true,  IsDbGenerated:=true)>  _
	Public Property lModuleUserID() As Integer
		Get
			Return Me._lModuleUserID
		End Get
		Set
			' When the new value equals the current one, neither event fires, so the context does
			' not mark the row as modified.
			If ((Me._lModuleUserID = value)  _
						= false) Then
				' PropertyChanging must fire before the field is written so the tracker can still
				' copy the old value. If the order were reversed, the new value would become the
				' baseline and the edit could be lost.
				Me.SendPropertyChanging
				Me._lModuleUserID = value
				Me.SendPropertyChanged("lModuleUserID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleID", DbType:="Int NOT NULL")>  _
	Public Property lModuleID() As Integer
		Get
			Return Me._lModuleID
		End Get
		Set
			If ((Me._lModuleID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleID = value
				Me.SendPropertyChanged("lModuleID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a plain Int NOT NULL with no range check in the setter, so zero and negative values
	''' are stored as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTotalUsers", DbType:="Int NOT NULL")>  _
	Public Property lTotalUsers() As Integer
		Get
			Return Me._lTotalUsers
		End Get
		Set
			If ((Me._lTotalUsers = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lTotalUsers = value
				Me.SendPropertyChanged("lTotalUsers")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Like the other TinyInt flags, this accepts any Byte from 0 to 255. The setter enforces no
	''' on/off set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytActivated", DbType:="TinyInt NOT NULL")>  _
	Public Property bytActivated() As Byte
		Get
			Return Me._bytActivated
		End Get
		Set
			If ((Me._bytActivated = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytActivated = value
				Me.SendPropertyChanged("bytActivated")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtActivationDate", DbType:="DateTime")>  _
	Public Property dtActivationDate() As System.Nullable(Of Date)
		Get
			Return Me._dtActivationDate
		End Get
		Set
			' Nullable.Equals treats two empty dates as equal. Moving between no date and a date,
			' in either direction, counts as a change and raises both events.
			If (Me._dtActivationDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtActivationDate = value
				Me.SendPropertyChanged("dtActivationDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRenewalDate", DbType:="DateTime")>  _
	Public Property dtRenewalDate() As System.Nullable(Of Date)
		Get
			Return Me._dtRenewalDate
		End Get
		Set
			If (Me._dtRenewalDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtRenewalDate = value
				Me.SendPropertyChanged("dtRenewalDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The change tracker attaches to PropertyChanging. Binding code can attach to PropertyChanged,
	''' which names the property that changed.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChangingEvent is the hidden backing field VB creates for the event. Checking it for
	''' Nothing skips RaiseEvent when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Each call builds new event args carrying the property name, unlike the shared empty args
	''' used for PropertyChanging.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
	

''' <summary>
''' Each instance stands for one dbo.tblModuleUserAccess row. Change notification works the same way
''' as in tblModuleUser_List: Changing fires before the write and Changed after it.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleUserAccess")>  _
Public Class tblModuleUserAccess_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lModuleUserAccessID As Integer
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lModuleUserID As Integer
	
	Private _lUserID As Integer
	
	Private _bytDelete As Byte
	
    Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' This identity key is generated by the database and read back after insert, as with
	''' lModuleUserID in tblModuleUser_List. It stays 0 on a new object until SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserAccessID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true,  IsDbGenerated:=true)>  _
	Public Property lModuleUserAccessID() As Integer
		Get
			Return Me._lModuleUserAccessID
		End Get
		Set
			If ((Me._lModuleUserAccessID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleUserAccessID = value
				Me.SendPropertyChanged("lModuleUserAccessID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is a plain Int column with no Association attribute, so no navigation property connects
	''' it to tblModuleUser_List. Queries must join on the value explicitly.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleUserID", DbType:="Int NOT NULL")>  _
	Public Property lModuleUserID() As Integer
		Get
			Return Me._lModuleUserID
		End Get
		Set
			If ((Me._lModuleUserID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleUserID = value
				Me.SendPropertyChanged("lModuleUserID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")>  _
	Public Property lUserID() As Integer
		Get
			Return Me._lUserID
		End Get
		Set
			If ((Me._lUserID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserID = value
				Me.SendPropertyChanged("lUserID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Writing this column only updates its value on SubmitChanges. The row is removed only through
	''' DeleteOnSubmit on the table.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDelete", DbType:="TinyInt NOT NULL")>  _
	Public Property bytDelete() As Byte
		Get
			Return Me._bytDelete
		End Get
		Set
			' An equal value raises no events, so the row stays unmodified in the context.
			If ((Me._bytDelete = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytDelete = value
				Me.SendPropertyChanged("bytDelete")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' This raises the shared empty-named args. A derived class that overrides it must still raise
	''' PropertyChanging, or the context will miss edits.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' An override should keep the name passed in, because each setter supplies its own property
	''' name as a literal string.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

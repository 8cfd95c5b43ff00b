' Maps two SQL Server tables to change-notifying entity classes and declares two LINQ to SQL data
' contexts. Each property setter compares the incoming value with its backing field. Only when
' they differ does it raise PropertyChanging, store the value, then raise PropertyChanged, the
' sequence a DataContext relies on to record original values and flag rows for update on
' SubmitChanges. Column attributes name the private fields as storage, so rows materialised from
' queries fill those fields directly without raising any events. Each context class keeps one
' shared attribute mapping source, used unless a caller passes its own.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Only the Table name and the Column attributes decide the SQL that LINQ to SQL emits. Renaming
''' the class leaves queries unchanged, while renaming the table string or a Storage field breaks
''' the mapping at run time.
''' </summary>
<Table(Name:="dbo.tblModuleUserIntegration")> _
Public Class tblModuleUserIntegration_List
	Implements INotifyPropertyChanging, INotifyPropertyChanged


	''' <summary>
	''' One shared args instance with an empty name is reused for every PropertyChanging raise
	''' across all instances. The name is not needed because a DataContext's tracker snapshots the
	''' whole entity on the first changing notification, and reuse saves an allocation per setter
	''' call.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	''' <summary>
	''' A new instance starts with 0 in every Integer field and Nothing in nullable and string
	''' fields, so NOT NULL columns that are never set are inserted as 0 rather than rejected.
	''' </summary>
	Private _lModuleUserIntegrationID As Integer

	Private _lOCID As Integer

	Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer

	Private _lModuleUserID As System.Nullable(Of Integer)

	Private _lUsersID As Integer

	Private _lIntegrationPartnerID As Integer

	Private _lModuleUserIntegrationStatusID As Integer

	Private _szValue As String

	''' <summary>
	''' LINQ to SQL creates entity objects through this parameterless constructor when materialising
	''' query rows, so it has to stay public and argument-free.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' IsDbGenerated keeps this column out of the INSERT, and AutoSync.OnInsert reads the server's
	''' identity value back into the field after SubmitChanges. On a new object the property stays 0
	''' until then.
	''' </summary>
	<Column(Storage:="_lModuleUserIntegrationID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
	Public Property lModuleUserIntegrationID() As Integer
		Get
			Return Me._lModuleUserIntegrationID
		End Get
		Set(ByVal value As Integer)
			' An equal value skips both events, so assigning the same number never marks a tracked
			' row as modified. Changing is raised before the write so the tracker snapshots the
			' old value: going from 5 to 7 records 5 as the original.
			If ((Me._lModuleUserIntegrationID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lModuleUserIntegrationID = value
				Me.SendPropertyChanged("lModuleUserIntegrationID")
			End If
		End Set
	End Property

	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOCID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property

	<Column(Storage:="_lORID", DbType:="Int")> _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			' Nullable Equals treats two Nothing values as equal but Nothing and 0 as different.
			' Clearing a stored 0 to Nothing therefore raises both events and later writes NULL.
			If (Me._lORID.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property

	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOLID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property

	<Column(Storage:="_lModuleUserID", DbType:="Int")> _
	Public Property lModuleUserID() As System.Nullable(Of Integer)
		Get
			Return Me._lModuleUserID
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._lModuleUserID.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._lModuleUserID = value
				Me.SendPropertyChanged("lModuleUserID")
			End If
		End Set
	End Property

	<Column(Storage:="_lUsersID", DbType:="Int NOT NULL")> _
	Public Property lUsersID() As Integer
		Get
			Return Me._lUsersID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lUsersID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
			End If
		End Set
	End Property

	<Column(Storage:="_lIntegrationPartnerID", DbType:="Int NOT NULL")> _
	Public Property lIntegrationPartnerID() As Integer
		Get
			Return Me._lIntegrationPartnerID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lIntegrationPartnerID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lIntegrationPartnerID = value
				Me.SendPropertyChanged("lIntegrationPartnerID")
			End If
		End Set
	End Property

	<Column(Storage:="_lModuleUserIntegrationStatusID", DbType:="Int NOT NULL")> _
	Public Property lModuleUserIntegrationStatusID() As Integer
		Get
			Return Me._lModuleUserIntegrationStatusID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lModuleUserIntegrationStatusID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lModuleUserIntegrationStatusID = value
				Me.SendPropertyChanged("lModuleUserIntegrationStatusID")
			End If
		End Set
	End Property

	<Column(Storage:="_szValue", DbType:="VarChar(50)")> _
	Public Property szValue() As String
		Get
			Return Me._szValue
		End Get
		Set(ByVal value As String)
			' The shared String.Equals accepts Nothing on either side without throwing and
			' compares ordinally. So "abc" to "ABC" counts as a change, and Nothing and an empty
			' string are distinct values. The VarChar(50) limit lives only in the mapping; the
			' setter accepts any length.
			If (String.Equals(Me._szValue, value) = False) Then
				Me.SendPropertyChanging()
				Me._szValue = value
				Me.SendPropertyChanged("szValue")
			End If
		End Set
	End Property

	''' <summary>
	''' A DataContext that attaches the entity subscribes to both events, as can data-binding code.
	''' Handlers see PropertyChanging with an empty name but PropertyChanged with the exact name
	''' passed by the setter.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Checks the event's backing field so nothing is raised when no handler is attached. Being
	''' Overridable lets a derived class wrap each notification, but an override that skips the base
	''' call stops change tracking for that instance.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) _
					= False) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Unlike the changing path, this builds a new args object per call because it carries the
		' property name, and it does so only when someone is listening.
		If ((Me.PropertyChangedEvent Is Nothing) _
					= False) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' LINQ to SQL uses the Database name only where the connection itself names no database, for
''' example in CreateDatabase. Otherwise queries run against whatever database the connection points
''' to.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class NasVendorRelationship_DCDataContext
	Inherits Global.System.Data.Linq.DataContext

	''' <summary>
	''' Shared, so the attribute metadata for the entity types is built once per class and reused by
	''' every instance created through the first three constructors.
	''' </summary>
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource

	Public Sub New()
		' The parameterless form reads the BrivaNo_TestConnectionString setting from the
		' application configuration.
		MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
	End Sub

	''' <summary>
	''' The string goes straight to DataContext, which opens nothing until the first query or
	''' SubmitChanges.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Lets the context run over a connection object the caller already holds, for example one
	''' shared with other contexts or an open transaction.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' The parameter named mappingSource shadows the shared field. These two overloads therefore
	''' use the caller's mapping, such as an XmlMappingSource, instead of the attributes on the
	''' entity classes.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

	''' <summary>
	''' Returns the Table(Of T) bound to this context. LINQ queries over it are deferred until
	''' enumerated, and InsertOnSubmit or DeleteOnSubmit on it queue work that runs only when
	''' SubmitChanges is called on the same context.
	''' </summary>
	Public ReadOnly Property tblNasVendorRelationship_Alls() As System.Data.Linq.Table(Of tblNasVendorRelationship_All)
		Get
			Return Me.GetTable(Of tblNasVendorRelationship_All)
		End Get
	End Property
End Class

''' <summary>
''' Entity for dbo.tblNasVendorRelationship, following the same compare, changing, store, changed
''' setter order as the integration class.
''' </summary>
<Table(Name:="dbo.tblNasVendorRelationship")> _
Public Class tblNasVendorRelationship_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged


	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _sNasVendorRelationshipID As String

	''' <summary>
	''' lOCID and lOLID are NOT NULL integers and lORID is nullable, the same shapes the integration
	''' class gives its columns of those names.
	''' </summary>
	Private _lOCID As Integer

	Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer

	Private _lRepoCompanyID As Integer

	Private _lRepoCompanyLocationID As Integer

	Private _lRepoClientCompanyID As Integer

	Private _lRepoClientLocationID As Integer

	Private _dtLastSyncDate As System.Nullable(Of Date)

	Private _szInsertID As String

	Private _dtInsertDate As System.Nullable(Of Date)

	Private _szLastUpdateID As String

	Private _dtLastUpdateDate As System.Nullable(Of Date)

	Private _iConcurrencyID As System.Nullable(Of Short)

	Private _szAccountID As String

	Private _szAgentFirstName As String

	Private _szAgentLastName As String

	Private _lRepoClientCompanyStatus As System.Nullable(Of Integer)

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' The 36-character Char key is not generated by the database, so a caller must assign it
	''' before InsertOnSubmit. A shorter value is stored space-padded to 36 characters, and
	''' CanBeNull False tells LINQ to SQL the column never holds NULL.
	''' </summary>
	<Column(Storage:="_sNasVendorRelationshipID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
	Public Property sNasVendorRelationshipID() As String
		Get
			Return Me._sNasVendorRelationshipID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._sNasVendorRelationshipID, value) = False) Then
				Me.SendPropertyChanging()
				Me._sNasVendorRelationshipID = value
				Me.SendPropertyChanged("sNasVendorRelationshipID")
			End If
		End Set
	End Property

	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOCID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property

	<Column(Storage:="_lORID", DbType:="Int")> _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._lORID.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property

	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOLID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property

	<Column(Storage:="_lRepoCompanyID", DbType:="Int NOT NULL")> _
	Public Property lRepoCompanyID() As Integer
		Get
			Return Me._lRepoCompanyID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lRepoCompanyID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lRepoCompanyID = value
				Me.SendPropertyChanged("lRepoCompanyID")
			End If
		End Set
	End Property

	<Column(Storage:="_lRepoCompanyLocationID", DbType:="Int NOT NULL")> _
	Public Property lRepoCompanyLocationID() As Integer
		Get
			Return Me._lRepoCompanyLocationID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lRepoCompanyLocationID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lRepoCompanyLocationID = value
				Me.SendPropertyChanged("lRepoCompanyLocationID")
			End If
		End Set
	End Property

	<Column(Storage:="_lRepoClientCompanyID", DbType:="Int NOT NULL")> _
	Public Property lRepoClientCompanyID() As Integer
		Get
			Return Me._lRepoClientCompanyID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lRepoClientCompanyID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lRepoClientCompanyID = value
				Me.SendPropertyChanged("lRepoClientCompanyID")
			End If
		End Set
	End Property

	<Column(Storage:="_lRepoClientLocationID", DbType:="Int NOT NULL")> _
	Public Property lRepoClientLocationID() As Integer
		Get
			Return Me._lRepoClientLocationID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lRepoClientLocationID = value) _
						= False) Then
				Me.SendPropertyChanging()
				Me._lRepoClientLocationID = value
				Me.SendPropertyChanged("lRepoClientLocationID")
			End If
		End Set
	End Property

	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			' Date equality compares ticks only. Two values with equal ticks but a different Kind
			' count as unchanged and raise no events, so a Kind-only change is never written.
			If (Me._dtLastSyncDate.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property

	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szInsertID, value) = False) Then
				Me.SendPropertyChanging()
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property

	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
	Public Property dtInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If (Me._dtInsertDate.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property

	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szLastUpdateID, value) = False) Then
				Me.SendPropertyChanging()
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
			End If
		End Set
	End Property

	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set(ByVal value As System.Nullable(Of Date))
			If (Me._dtLastUpdateDate.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property

	''' <summary>
	''' SmallInt maps to Short. Nothing in this attribute marks the column IsVersion, so LINQ to SQL
	''' neither increments it nor treats it specially during update checks.
	''' </summary>
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If (Me._iConcurrencyID.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property

	''' <summary>
	''' Like the other VarChar lengths in this class (25 and 50 below), the 70 here exists only in
	''' the mapping. The setter stores strings of any length.
	''' </summary>
	<Column(Storage:="_szAccountID", DbType:="VarChar(70)")> _
	Public Property szAccountID() As String
		Get
			Return Me._szAccountID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szAccountID, value) = False) Then
				Me.SendPropertyChanging()
				Me._szAccountID = value
				Me.SendPropertyChanged("szAccountID")
			End If
		End Set
	End Property

	<Column(Storage:="_szAgentFirstName", DbType:="VarChar(25)")> _
	Public Property szAgentFirstName() As String
		Get
			Return Me._szAgentFirstName
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szAgentFirstName, value) = False) Then
				Me.SendPropertyChanging()
				Me._szAgentFirstName = value
				Me.SendPropertyChanged("szAgentFirstName")
			End If
		End Set
	End Property

	<Column(Storage:="_szAgentLastName", DbType:="VarChar(50)")> _
	Public Property szAgentLastName() As String
		Get
			Return Me._szAgentLastName
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szAgentLastName, value) = False) Then
				Me.SendPropertyChanging()
				Me._szAgentLastName = value
				Me.SendPropertyChanged("szAgentLastName")
			End If
		End Set
	End Property

	''' <summary>
	''' Nullable like lORID, so assigning 0 over Nothing is a real change and raises both events.
	''' </summary>
	<Column(Storage:="_lRepoClientCompanyStatus", DbType:="Int")> _
	Public Property lRepoClientCompanyStatus() As System.Nullable(Of Integer)
		Get
			Return Me._lRepoClientCompanyStatus
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._lRepoClientCompanyStatus.Equals(value) = False) Then
				Me.SendPropertyChanging()
				Me._lRepoClientCompanyStatus = value
				Me.SendPropertyChanged("lRepoClientCompanyStatus")
			End If
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) _
					= False) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Mirrors the integration class: the name passed here must match the property name exactly for
	''' binding consumers to refresh the right member.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing) _
					= False) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' A second context carrying the same Database name as the vendor-relationship context, with the
''' same constructor overloads, exposing notification rows.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class [Notifications_DCDataContext]
    Inherits Global.System.Data.Linq.DataContext

    ''' <summary>
    ''' This class keeps its own shared mapping source, separate from the vendor-relationship
    ''' context's, so the two never share metadata.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource

    Public Sub New()
        ' The parameterless form reads BrivaNoConnectionString, a different setting from the one
        ' the vendor-relationship context uses, though both carry the same Database name.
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

    ''' <summary>
    ''' Entities read through one context instance are tracked only by that instance. Rows from
    ''' tblNotification_Alls and tblNasVendorRelationship_Alls live in different contexts, and each
    ''' must be submitted through the context that loaded it.
    ''' </summary>
    Public ReadOnly Property tblNotification_Alls() As System.Data.Linq.Table(Of tblNotification_All)
        Get
            Return Me.GetTable(Of tblNotification_All)()
        End Get
    End Property
End Class

' Maps rows of dbo.tblSmartAuction onto tblSmartAuction_All objects through LINQ to SQL, with
' SmartAuction_DCDataContext supplying the connection and the queryable table. On reads, LINQ to
' SQL fills the private fields named in each Column attribute's Storage, bypassing the setters.
' Writes go through the setters, which raise PropertyChanging before each real change and
' PropertyChanged after it. A tracking context uses these events to keep original values and
' builds an UPDATE from the changed members when SubmitChanges runs.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_test")>  _
Public Class SmartAuction_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	''' <summary>
	''' The mapping source is built once and reused by every instance created through a constructor
	''' that does not take its own mapping source.
	''' </summary>
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
	''' <summary>
	''' Takes the connection string from the BrivaNoConnectionString application setting, so
	''' changing that setting moves this context along with any other code that reads it.
	''' </summary>
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Reusing an existing IDbConnection lets this context share a connection, and with it a
	''' transaction, with other data access code.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Both values come from the caller; the mappingSource parameter shadows the Shared field of
	''' the same name.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Queries built on this table run only when enumerated. Each materialized row is cached by
	''' sSmartAuctionID, so a second query that returns the same row yields the same object.
	''' </summary>
	Public ReadOnly Property tblSmartAuction_Alls() As Global.System.Data.Linq.Table(Of tblSmartAuction_All)
		Get
			Return Me.GetTable(Of tblSmartAuction_All)
		End Get
	End Property
End Class

''' <summary>
''' The mapped name dbo.tblSmartAuction, not the class name, is what appears in generated SQL.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblSmartAuction")>  _
Public Class tblSmartAuction_All
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared empty-name argument serves every PropertyChanging event, so the event says only
    ''' that this entity is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Private _sSmartAuctionID As String
	
	Private _lOCID As Integer
	
	Private _lORID As Global.System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lSmartAuctionMasterID As Global.System.Nullable(Of Integer)
	
	Private _sAssignmentID As String
	
	Private _sAssetID As String
	
	''' <summary>
	''' Money keeps four decimal places, so a value such as 12.34567 is rounded to 12.3457 by the
	''' server when saved and reads back that way.
	''' </summary>
	Private _cBasePrice As Global.System.Nullable(Of Decimal)
	
	''' <summary>
	''' TinyInt maps to Byte, so only 0 through 255 fit; Nothing is stored as NULL.
	''' </summary>
	Private _bytLimitedArbitration As Global.System.Nullable(Of Byte)
	
	Private _lMaxDaysAtAuction As Global.System.Nullable(Of Integer)
	
	Private _lMajorDisclosureCodeID As Global.System.Nullable(Of Integer)
	
	Private _szAddtionalInformation As String
	
	Private _lTitleStateID As Global.System.Nullable(Of Integer)
	
	Private _bytOperable As Global.System.Nullable(Of Byte)
	
	Private _lSmartAuctionStatusID As Global.System.Nullable(Of Integer)
	
	Private _dtLastSyncDate As Global.System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Global.System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
	
	''' <summary>
	''' This column is declared like any other, without IsVersion, so the optimistic check on update
	''' compares the original values of the mapped members rather than this one alone.
	''' </summary>
	Private _iConcurrencyID As Global.System.Nullable(Of Short)
	
	Private _szErrorCode As String
	
	Private _szErrorDescription As String
	
	Private _lOwningCompanyID As Global.System.Nullable(Of Integer)
	
	''' <summary>
	''' A fresh entity has Nothing in every string and nullable and 0 in lOCID and lOLID.
	''' sSmartAuctionID is the only NOT NULL string column, so it must be set before an insert is
	''' submitted.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The primary key identifies the row in UPDATE and DELETE statements and in the context's
	''' identity cache. Char(36) is fixed width, so a shorter value comes back padded with trailing
	''' spaces.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sSmartAuctionID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sSmartAuctionID() As String
		Get
			Return Me._sSmartAuctionID
		End Get
		Set
			' The comparison is ordinal and tolerates Nothing: setting the same text again, or
			' Nothing over Nothing, skips both events and leaves the entity unchanged.
			If (String.Equals(Me._sSmartAuctionID, value) = false) Then
				' This must come before the field write. The tracker copies the entity's current
				' values when the event fires, and those copies become the originals compared at
				' SubmitChanges.
				Me.SendPropertyChanging
				Me._sSmartAuctionID = value
				Me.SendPropertyChanged("sSmartAuctionID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Plain value equality applies, so assigning 0 on a new entity raises nothing, because
			' 0 is already the field's default.
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable Equals treats Nothing and Nothing as equal but Nothing and a value such as
			' 7 as different, so setting 7 to Nothing is reported as a change.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSmartAuctionMasterID", DbType:="Int")>  _
	Public Property lSmartAuctionMasterID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lSmartAuctionMasterID
		End Get
		Set
			If (Me._lSmartAuctionMasterID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSmartAuctionMasterID = value
				Me.SendPropertyChanged("lSmartAuctionMasterID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36)")>  _
	Public Property sAssetID() As String
		Get
			Return Me._sAssetID
		End Get
		Set
			If (String.Equals(Me._sAssetID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetID = value
				Me.SendPropertyChanged("sAssetID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cBasePrice", DbType:="Money")>  _
	Public Property cBasePrice() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._cBasePrice
		End Get
		Set
			' Decimal equality ignores trailing zeros, so replacing 10.5 with 10.50 counts as no
			' change and raises no events.
			If (Me._cBasePrice.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cBasePrice = value
				Me.SendPropertyChanged("cBasePrice")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytLimitedArbitration", DbType:="TinyInt")>  _
	Public Property bytLimitedArbitration() As Global.System.Nullable(Of Byte)
		Get
			Return Me._bytLimitedArbitration
		End Get
		Set
			If (Me._bytLimitedArbitration.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytLimitedArbitration = value
				Me.SendPropertyChanged("bytLimitedArbitration")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMaxDaysAtAuction", DbType:="Int")>  _
	Public Property lMaxDaysAtAuction() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lMaxDaysAtAuction
		End Get
		Set
			If (Me._lMaxDaysAtAuction.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lMaxDaysAtAuction = value
				Me.SendPropertyChanged("lMaxDaysAtAuction")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMajorDisclosureCodeID", DbType:="Int")>  _
	Public Property lMajorDisclosureCodeID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lMajorDisclosureCodeID
		End Get
		Set
			If (Me._lMajorDisclosureCodeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lMajorDisclosureCodeID = value
				Me.SendPropertyChanged("lMajorDisclosureCodeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column holds at most 1024 characters; the setter itself checks no length.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddtionalInformation", DbType:="VarChar(1024)")>  _
	Public Property szAddtionalInformation() As String
		Get
			Return Me._szAddtionalInformation
		End Get
		Set
			If (String.Equals(Me._szAddtionalInformation, value) = false) Then
				Me.SendPropertyChanging
				Me._szAddtionalInformation = value
				Me.SendPropertyChanged("szAddtionalInformation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTitleStateID", DbType:="Int")>  _
	Public Property lTitleStateID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lTitleStateID
		End Get
		Set
			If (Me._lTitleStateID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lTitleStateID = value
				Me.SendPropertyChanged("lTitleStateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytOperable", DbType:="TinyInt")>  _
	Public Property bytOperable() As Global.System.Nullable(Of Byte)
		Get
			Return Me._bytOperable
		End Get
		Set
			If (Me._bytOperable.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytOperable = value
				Me.SendPropertyChanged("bytOperable")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSmartAuctionStatusID", DbType:="Int")>  _
	Public Property lSmartAuctionStatusID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lSmartAuctionStatusID
		End Get
		Set
			If (Me._lSmartAuctionStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSmartAuctionStatusID = value
				Me.SendPropertyChanged("lSmartAuctionStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set
			If (String.Equals(Me._szLastUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As Global.System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As Global.System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' szErrorCode and szErrorDescription are nullable VarChar columns of 50 and 2048 characters;
	''' their setters store whatever text they are given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szErrorCode", DbType:="VarChar(50)")>  _
	Public Property szErrorCode() As String
		Get
			Return Me._szErrorCode
		End Get
		Set
			If (String.Equals(Me._szErrorCode, value) = false) Then
				Me.SendPropertyChanging
				Me._szErrorCode = value
				Me.SendPropertyChanged("szErrorCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szErrorDescription", DbType:="VarChar(2048)")>  _
	Public Property szErrorDescription() As String
		Get
			Return Me._szErrorDescription
		End Get
		Set
			If (String.Equals(Me._szErrorDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szErrorDescription = value
				Me.SendPropertyChanged("szErrorDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOwningCompanyID", DbType:="Int")>  _
	Public Property lOwningCompanyID() As Global.System.Nullable(Of Integer)
		Get
			Return Me._lOwningCompanyID
		End Get
		Set
			If (Me._lOwningCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lOwningCompanyID = value
				Me.SendPropertyChanged("lOwningCompanyID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Fires only when something has subscribed, which a tracking DataContext does for each entity
	''' it attaches or loads. Overridable lets a derived entity add work before the notification or
	''' replace it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Creates new arguments on each call, carrying the property name, so a binding can refresh
	''' that one member; unlike the changing event, no instance is shared.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

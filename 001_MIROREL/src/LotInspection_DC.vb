' Maps rows of the dbo.tblLotCetification table onto tblLotCetification_All objects and supplies a
' LINQ to SQL DataContext for queries. Each public property wraps a private field that its
' ColumnAttribute names as Storage. Each setter compares the old and new value and, only on a real
' change, raises PropertyChanging before the write and PropertyChanged after it. The DataContext
' reads its mapping from these attributes through one shared AttributeMappingSource, and each of
' its constructors runs OnCreated after the base setup. Its table property returns the
' tblLotInspection_All table through GetTable.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblLotCetification")>  _
Public Class tblLotCetification_All
	
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	#Region "Private Fields"
		''' <summary>
		''' Backs the primary key column (Char(36) NOT NULL), which the DataContext uses to identify
		''' each row it tracks. A new object starts with Nothing here, so a value has to be assigned
		''' before the row is inserted.
		''' </summary>
		Private _sLotCertificationID As String
		
		''' <summary>
		''' Integer NOT NULL columns cannot hold Nothing, so a new object carries 0 until a value is
		''' set.
		''' </summary>
		Private _lOCID As Integer
		
		''' <summary>
		''' Nullable fields pair with nullable columns: Nothing reads and writes as SQL NULL, which
		''' differs from 0.
		''' </summary>
		Private _lORID As System.Nullable(Of Integer)
		
		Private _lOLID As Integer
		
		Private _szSentCertificationTo As String
		
		Private _szCertifiedLoginCompleteID As String
		
		Private _szFullNameCompleteBy As String
		
		Private _szSentCertificationCompleteTo As String
		
		Private _dtCertificationCompleteDate As System.Nullable(Of Date)
		
		Private _dtLastSyncDate As System.Nullable(Of Date)
		
		Private _szInsertID As String
		
		Private _dtInsertDate As System.Nullable(Of Date)
		
		Private _szLastUpdateID As String
		
		Private _dtLastUpdateDate As System.Nullable(Of Date)
		
		''' <summary>
		''' The attribute for this SmallInt column sets no version or update-check option, so LINQ
		''' to SQL handles it like any other mapped column.
		''' </summary>
		Private _iConcurrencyID As System.Nullable(Of Short)
		
		Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' A single shared instance with an empty property name is reused for every
		''' PropertyChanging event. This saves an allocation per set, but listeners cannot tell
		''' which property is about to change.
		''' </summary>
		Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	#End Region
	
	#Region "Public Constructors"
		''' <summary>
		''' Adds nothing to the base constructor, so every field starts at its type default.
		''' </summary>
		Public Sub New()
				MyBase.New
		End Sub
	#End Region
	
	#Region "_sLotCertificationID"
		''' <summary>
		''' Because Storage names the field, LINQ to SQL fills it directly when it loads rows.
		''' Loading therefore skips the setter and raises no change events.
		''' </summary>
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sLotCertificationID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
		Public Property sLotCertificationID() As String
			Get
				Return Me._sLotCertificationID
			End Get
			Set
				' The shared String.Equals copes with Nothing on either side and compares
				' ordinally with case. Setting "abc" over "ABC" therefore counts as a change,
				' while setting Nothing over Nothing does not.
				If (String.Equals(Me._sLotCertificationID, value) = false) Then
					Me.SendPropertyChanging
					Me._sLotCertificationID = value
					Me.SendPropertyChanged("sLotCertificationID")
				End If
			End Set
		End Property
	#End Region
	
	#Region "_lOCID"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
		Public Property lOCID() As Integer
			Get
				Return Me._lOCID
			End Get
			Set
				' When the value is unchanged, for example 5 set over 5, the setter does nothing:
				' the field is not written and no event fires.
				If ((Me._lOCID = value)  _
							= false) Then
					Me.SendPropertyChanging
					Me._lOCID = value
					Me.SendPropertyChanged("lOCID")
				End If
			End Set
		End Property
	#End Region
	
	#Region "_lORID"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
		Public Property lORID() As System.Nullable(Of Integer)
			Get
				Return Me._lORID
			End Get
			Set
				' Nullable Equals treats Nothing as equal to Nothing and unequal to any number, so
				' going from Nothing to 0 raises both events.
				If (Me._lORID.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._lORID = value
					Me.SendPropertyChanged("lORID")
				End If
			End Set
		End Property
	#End Region
	
	#Region "_lOLID"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
	#End Region
	
	#Region "_szSentCertificationTo"
		''' <summary>
		''' The VarChar(250) length is only declared in the mapping. The setter accepts a string of
		''' any length.
		''' </summary>
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSentCertificationTo", DbType:="VarChar(250)")>  _
		Public Property szSentCertificationTo() As String
			Get
				Return Me._szSentCertificationTo
			End Get
			Set
				If (String.Equals(Me._szSentCertificationTo, value) = false) Then
					Me.SendPropertyChanging
					Me._szSentCertificationTo = value
					Me.SendPropertyChanged("szSentCertificationTo")
				End If
			End Set
		End Property
	#End Region
	
	#Region "_szCertifiedLoginCompleteID"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCertifiedLoginCompleteID", DbType:="VarChar(50)")>  _
		Public Property szCertifiedLoginCompleteID() As String
			Get
				Return Me._szCertifiedLoginCompleteID
			End Get
			Set
				If (String.Equals(Me._szCertifiedLoginCompleteID, value) = false) Then
					Me.SendPropertyChanging
					Me._szCertifiedLoginCompleteID = value
					Me.SendPropertyChanged("szCertifiedLoginCompleteID")
				End If
			End Set
		End Property
	#End Region
	
	#Region "_szFullNameCompleteBy"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullNameCompleteBy", DbType:="VarChar(250)")>  _
		Public Property szFullNameCompleteBy() As String
			Get
				Return Me._szFullNameCompleteBy
			End Get
			Set
				If (String.Equals(Me._szFullNameCompleteBy, value) = false) Then
					Me.SendPropertyChanging
					Me._szFullNameCompleteBy = value
					Me.SendPropertyChanged("szFullNameCompleteBy")
				End If
			End Set
		End Property
	#End Region
	
	#Region "_szSentCertificationCompleteTo"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSentCertificationCompleteTo", DbType:="VarChar(250)")>  _
		Public Property szSentCertificationCompleteTo() As String
			Get
				Return Me._szSentCertificationCompleteTo
			End Get
			Set
				If (String.Equals(Me._szSentCertificationCompleteTo, value) = false) Then
					Me.SendPropertyChanging
					Me._szSentCertificationCompleteTo = value
					Me.SendPropertyChanged("szSentCertificationCompleteTo")
				End If
			End Set
		End Property
	#End Region
	
	#Region "_dtCertificationCompleteDate"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtCertificationCompleteDate", DbType:="DateTime")>  _
		Public Property dtCertificationCompleteDate() As System.Nullable(Of Date)
			Get
				Return Me._dtCertificationCompleteDate
			End Get
			Set
				' Two dates are equal only when their ticks match. A value that differs by one
				' millisecond counts as a change and is recorded.
				If (Me._dtCertificationCompleteDate.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._dtCertificationCompleteDate = value
					Me.SendPropertyChanged("dtCertificationCompleteDate")
				End If
			End Set
		End Property
	#End Region
	
	#Region "_dtLastSyncDate"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
		Public Property dtLastSyncDate() As System.Nullable(Of Date)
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
	#End Region
	
	#Region "_szInsertID"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)")>  _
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
	#End Region
	
	#Region "_dtInsertDate"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
		Public Property dtInsertDate() As System.Nullable(Of Date)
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
	#End Region
	
	#Region "_szLastUpdateID"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>  _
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
	#End Region
	
	#Region "_dtLastUpdateDate"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
		Public Property dtLastUpdateDate() As System.Nullable(Of Date)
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
	#End Region
	
	#Region "_iConcurrencyID"
		<System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
		Public Property iConcurrencyID() As System.Nullable(Of Short)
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
	#End Region
	
	#Region "Private Methods"
		''' <summary>
		''' Must run before the field is written. The DataContext listens to this event to copy the
		''' entity's original values before its first change, and that copy is what it compares
		''' against when it submits.
		''' </summary>
		Protected Overridable Sub SendPropertyChanging()
			' PropertyChangingEvent is the delegate that VB keeps behind the event. It is Nothing
			' while no handler is attached, and then nothing is raised.
			If (Not (Me.PropertyChangingEvent Is Nothing)) _
						Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' Unlike the changing event, this one builds new arguments on each call, so listeners
		''' receive the exact property name passed in by the setter.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
			If (Not (Me.PropertyChangedEvent Is Nothing))  _
						Then
				RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	#End Region
End Class

Partial Public Class LotInspection_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Built once and shared by every context instance created through the constructors that take
	''' no mapping argument, so the attribute mapping is read from the same source each time.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	''' <summary>
	''' Takes a connection string, uses the shared attribute mapping, and then calls OnCreated. The
	''' constructors that follow keep this same order.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	''' <summary>
	''' Uses a connection the caller already holds, so the caller keeps ownership of it.
	''' </summary>
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	''' <summary>
	''' Here the mappingSource parameter hides the shared field, so the caller's mapping is used in
	''' place of the attribute mapping.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
		OnCreated
	End Sub
	
	''' <summary>
	''' GetTable returns the context's table object for the entity type. Queries written against it
	''' run only when they are enumerated, and rows added to it go to the database on SubmitChanges.
	''' </summary>
	Public ReadOnly Property tblLotInspection_Alls() As Global.System.Data.Linq.Table(Of tblLotInspection_All)
		Get
			Return Me.GetTable(Of tblLotInspection_All)
		End Get
	End Property
End Class

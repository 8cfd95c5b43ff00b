' Maps rows of dbo.tblCompanyImage to tblCompanyImage objects through LINQ to SQL, and exposes
' them through the tblCompanyImages table of CompanyImageDataContext. Each column attribute binds
' a property to its private storage field, and LINQ to SQL fills that field directly when it reads
' rows. A setter acts only when the new value differs. It raises PropertyChanging, stores the
' value, then raises PropertyChanged, so the context can keep the original values and
' SubmitChanges writes only the altered columns.
Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Partial Public Class CompanyImageDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared by every context built without an explicit mapping source, so the attribute metadata
	''' is read once and reused instead of being rebuilt per context.
	''' </summary>
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
	
	#Region "Extensibility Method Definitions"
	
	#End Region
	
	Public Sub New()
		' The connection comes from the BrivaNoConnectionString setting. Use a connection overload
		' to reach any other database.
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter hides the shared field of the same name, so the caller's mapping
	''' replaces the attribute-based one.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Returns the context's Table for tblCompanyImage. Queries over it become SQL against
	''' dbo.tblCompanyImage, and InsertOnSubmit or DeleteOnSubmit calls on it take effect at the
	''' next SubmitChanges.
	''' </summary>
	Public ReadOnly Property tblCompanyImages() As System.Data.Linq.Table(Of tblCompanyImage)
		Get
			Return Me.GetTable(Of tblCompanyImage)()
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompanyImage")> _
Partial Public Class tblCompanyImage
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument with an empty property name is reused by every PropertyChanging raise in
	''' this class, because that event only signals that some change is coming.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sCompanyImageID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lCompanyImageTypeID As Integer
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _imgCompanyImageObject As System.Data.Linq.Binary
	
	#Region "Extensibility Method Definitions"
	
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCompanyImageID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sCompanyImageID() As String
		Get
			Return Me._sCompanyImageID
		End Get
		Set
			' String.Equals is ordinal and case-sensitive and treats two Nothing values as equal,
			' so assigning the same text again raises no events and leaves the row unmodified.
			If (String.Equals(Me._sCompanyImageID, value)=false) Then
				' Raised before the field changes so a listening change tracker can copy the
				' original value first; swapping this call and the assignment would record the new
				' value as the original.
				Me.SendPropertyChanging
				Me._sCompanyImageID = value
				Me.SendPropertyChanged("sCompanyImageID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' A NOT NULL Int field starts at 0 on a new object, so assigning 0 to a fresh instance
			' raises no events.
			If ((Me._lOCID = value)  _
						=false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable.Equals treats Nothing and Nothing as equal and Nothing as unequal to any
			' number: Nothing to 5 raises both events, Nothing to Nothing raises none, and Nothing
			' is stored as NULL.
			If (Me._lORID.Equals(value)=false) Then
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
						=false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyImageTypeID", DbType:="Int NOT NULL")>  _
	Public Property lCompanyImageTypeID() As Integer
		Get
			Return Me._lCompanyImageTypeID
		End Get
		Set
			If ((Me._lCompanyImageTypeID = value)  _
						=false) Then
				Me.SendPropertyChanging
				Me._lCompanyImageTypeID = value
				Me.SendPropertyChanged("lCompanyImageTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value)=false) Then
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
			If (String.Equals(Me._szInsertID, value)=false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
	Public Property dtInsertDate() As System.Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (Me._dtInsertDate.Equals(value)=false) Then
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
			If (String.Equals(Me._szLastUpdateID, value)=false) Then
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (Me._dtLastUpdateDate.Equals(value)=false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' No member here is marked IsVersion, so LINQ to SQL treats this as an ordinary column: it is
	''' not incremented automatically, and update checks compare the original values of columns left
	''' at the default UpdateCheck.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
			If (Me._iConcurrencyID.Equals(value)=false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never keeps this VarBinary(MAX) value out of the WHERE clause that LINQ to SQL
	''' builds for optimistic concurrency on update and delete, so the large original value is not
	''' sent just to be compared.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_imgCompanyImageObject", DbType:="VarBinary(MAX) NOT NULL", CanBeNull:=false, UpdateCheck:=System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property imgCompanyImageObject() As System.Data.Linq.Binary
		Get
			Return Me._imgCompanyImageObject
		End Get
		Set
			' Binary compares byte contents, so a new Binary holding the same bytes raises no
			' events and does not mark the row changed.
			If (Object.Equals(Me._imgCompanyImageObject, value)=false) Then
				Me.SendPropertyChanging
				Me._imgCompanyImageObject = value
				Me.SendPropertyChanged("imgCompanyImageObject")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a derived class can intercept every pending change in one place; nothing is
	''' raised when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					=false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A fresh argument is built on each call because, unlike the changing notice, listeners here
	''' need the property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					=false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

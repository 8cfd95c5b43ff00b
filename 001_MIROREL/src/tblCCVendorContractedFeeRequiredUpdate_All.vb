' Maps each row of the dbo.tblCCVendorContractedFeeRequiredUpdate table to an object for LINQ to
' SQL, with one property per column. Every setter follows the same order: it compares the new
' value with the stored one, and only on a real change raises PropertyChanging, writes the private
' field, then raises PropertyChanged with the property's name. A tracking DataContext relies on
' that order to see an object before it changes. When loading rows it writes the private fields
' named in Storage directly, so no events fire while rows are read.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCCVendorContractedFeeRequiredUpdate")> _
Public Class tblCCVendorContractedFeeRequiredUpdate_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name serves every PropertyChanging raise, so
	''' nothing is allocated per change. Handlers cannot tell from it which property is about to
	''' change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lCCVendorContractedFeeRequiredUpdateID As Integer
	
	Private _lCCVendorContractedFeeID As Integer
	
	Private _lUpdateTypeID As Integer
	
	Private _dtInsertDate As Date
	
	Private _szInsertID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database assigns this identity key. With AutoSync.OnInsert the generated value is read
	''' back into the field after the row is inserted, so a new object holds 0 until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCCVendorContractedFeeRequiredUpdateID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lCCVendorContractedFeeRequiredUpdateID() As Integer
		Get
			Return Me._lCCVendorContractedFeeRequiredUpdateID
		End Get
		Set
			If (Me._lCCVendorContractedFeeRequiredUpdateID <> value) Then
				Me.SendPropertyChanging
				Me._lCCVendorContractedFeeRequiredUpdateID = value
				Me.SendPropertyChanged("lCCVendorContractedFeeRequiredUpdateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCCVendorContractedFeeID", DbType:="Int NOT NULL")>  _
	Public Property lCCVendorContractedFeeID() As Integer
		Get
			Return Me._lCCVendorContractedFeeID
		End Get
		Set
			If (Me._lCCVendorContractedFeeID <> value) Then
				Me.SendPropertyChanging
				Me._lCCVendorContractedFeeID = value
				Me.SendPropertyChanged("lCCVendorContractedFeeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUpdateTypeID", DbType:="Int NOT NULL")>  _
	Public Property lUpdateTypeID() As Integer
		Get
			Return Me._lUpdateTypeID
		End Get
		Set
			If (Me._lUpdateTypeID <> value) Then
				Me.SendPropertyChanging
				Me._lUpdateTypeID = value
				Me.SendPropertyChanged("lUpdateTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column is NOT NULL and the Date is not nullable, so an unset value stays at
	''' Date.MinValue, which is below the SQL DateTime range; assign it before inserting.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime NOT NULL")>  _
	Public Property dtInsertDate() As Date
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If ((Me._dtInsertDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally.
			' Nothing to Nothing raises no events, but a change only in letter case does. The
			' 50-character column limit is not checked here.
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
	Public Property dtLastUpdateDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			' Nullable Equals treats two empty values as equal. For example, Nothing to a date
			' raises both events, while Nothing to Nothing raises none.
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Checking the hidden PropertyChangedEvent field avoids building the args when no one listens.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

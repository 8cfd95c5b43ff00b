' Maps five columns of dbo.tblAssetRedemption onto a LINQ to SQL entity that reports its own
' edits. Each setter compares the new value with its field and, only when they differ, raises
' PropertyChanging, stores the value, then raises PropertyChanged with the property's name. The
' owning context can then mark the row modified before the value moves, and bound controls see the
' new value afterwards.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetRedemption")>  _
Public Class tblAssetRedemption_Count
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every PropertyChanging raise; the empty name says only that this
	''' entity is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _sAssetRedemptionID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _sAssetID As String
	
	Private _dtRedemptionFormComplete As System.Nullable(Of Date)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Fixed-width key: SQL Server pads a value shorter than 36 characters with spaces, so it reads
	''' back longer than assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetRedemptionID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssetRedemptionID() As String
		Get
			Return Me._sAssetRedemptionID
		End Get
		Set
			' String.Equals is ordinal and accepts Nothing on either side: Nothing over Nothing is
			' no change, while "ab" over "AB" is one.
			If (String.Equals(Me._sAssetRedemptionID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetRedemptionID = value
				Me.SendPropertyChanged("sAssetRedemptionID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtRedemptionFormComplete", DbType:="DateTime")>  _
	Public Property dtRedemptionFormComplete() As System.Nullable(Of Date)
		Get
			Return Me._dtRedemptionFormComplete
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value against any date
			' as different.
			If (Me._dtRedemptionFormComplete.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtRedemptionFormComplete = value
				Me.SendPropertyChanged("dtRedemptionFormComplete")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Raised only when a handler is attached; LINQ to SQL listens here to snapshot the entity
		' before the field is overwritten.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

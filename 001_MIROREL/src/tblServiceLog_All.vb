''' <summary>
''' Maps each row of dbo.tblServiceLog for LINQ to SQL: a database-generated key, a service type id,
''' an integer log value and its date, all non-null columns. Setters raise PropertyChanging, store
''' the value and raise PropertyChanged only when the value differs.
''' </summary>
<System.Data.Linq.Mapping.Table(Name:="dbo.tblServiceLog")> _
Public Class tblServiceLog_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private _lServiceLogID As Integer

	Private _lServiceTypeID As Integer

	Private _lLogData As Integer

	Private _dtLogDataDate As Date

	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Public Sub New()
		MyBase.New
	End Sub

	''' <summary>
	''' Identity column: the database assigns it on insert and AutoSync.OnInsert copies it back
	''' after SubmitChanges, so a new object reads 0 until then.
	''' </summary>
	<System.Data.Linq.Mapping.Column(Storage:="_lServiceLogID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property lServiceLogID() As Integer
		Get
			Return Me._lServiceLogID
		End Get
		Set
			' Value-type fields compare with =, so reassigning the same number raises nothing.
			If ((Me._lServiceLogID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lServiceLogID = value
				Me.SendPropertyChanged("lServiceLogID")
			End If
		End Set
	End Property

	<System.Data.Linq.Mapping.Column(Storage:="_lServiceTypeID", DbType:="Int NOT NULL")> _
	Public Property lServiceTypeID() As Integer
		Get
			Return Me._lServiceTypeID
		End Get
		Set
			If ((Me._lServiceTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lServiceTypeID = value
				Me.SendPropertyChanged("lServiceTypeID")
			End If
		End Set
	End Property

	<System.Data.Linq.Mapping.Column(Storage:="_lLogData", DbType:="Int NOT NULL")> _
	Public Property lLogData() As Integer
		Get
			Return Me._lLogData
		End Get
		Set
			If ((Me._lLogData = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lLogData = value
				Me.SendPropertyChanged("lLogData")
			End If
		End Set
	End Property

	''' <summary>
	''' A fresh Date holds Date.MinValue, earlier than SQL Server datetime accepts, so set this
	''' before inserting.
	''' </summary>
	<System.Data.Linq.Mapping.Column(Storage:="_dtLogDataDate", DbType:="DateTime NOT NULL")> _
	Public Property dtLogDataDate() As Date
		Get
			Return Me._dtLogDataDate
		End Get
		Set
			If ((Me._dtLogDataDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtLogDataDate = value
				Me.SendPropertyChanged("dtLogDataDate")
			End If
		End Set
	End Property

	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Raised after the field is written, so handlers reading the property see the new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

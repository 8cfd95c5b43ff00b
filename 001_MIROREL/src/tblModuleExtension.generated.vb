' Maps rows of dbo.tblModuleExtension to an entity for LINQ to SQL, holding module fees, billing
' settings, audit stamps and a disable flag, and a context reaches them through GetTable(Of
' tblModuleExtension). Every setter compares the incoming value with the stored one. Only when
' they differ does it raise PropertyChanging, store the value and raise PropertyChanged. This lets
' the context's change tracker record original values and mark the row for update. The primary key
' here is not generated by the database, so inserts depend on the caller supplying it.
Option Strict On
Option Explicit On

Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblModuleExtension")>  _
Public Class tblModuleExtension
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Reused for every PropertyChanging event; its empty property name tells listeners only that
	''' some column of this row is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lModuleExtensionID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lModuleID As Integer
	
	Private _cSetupFees As Decimal
	
	Private _cChargeFees As Decimal
	
	Private _lModuleCompanyTypeID As Integer
	
	Private _lBillingType As Integer
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytDisable As System.Nullable(Of Boolean)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key without IDENTITY or IsDbGenerated: the caller must assign a unique value before
	''' inserting, because a new entity otherwise keeps 0 and a second insert with 0 collides on the
	''' key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleExtensionID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lModuleExtensionID() As Integer
		Get
			Return Me._lModuleExtensionID
		End Get
		Set
			' Assigning the same number is ignored, so no update is queued for an unchanged key.
			If ((Me._lModuleExtensionID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleExtensionID = value
				Me.SendPropertyChanged("lModuleExtensionID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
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
	''' Money NOT NULL maps to a non-nullable Decimal; a new entity starts at 0, and that is what
	''' gets inserted if no fee is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cSetupFees", DbType:="Money NOT NULL")>  _
	Public Property cSetupFees() As Decimal
		Get
			Return Me._cSetupFees
		End Get
		Set
			' Decimal equality ignores scale, so changing 10.0 to 10.00 is not treated as a change
			' and raises no events.
			If ((Me._cSetupFees = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._cSetupFees = value
				Me.SendPropertyChanged("cSetupFees")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cChargeFees", DbType:="Money NOT NULL")>  _
	Public Property cChargeFees() As Decimal
		Get
			Return Me._cChargeFees
		End Get
		Set
			If ((Me._cChargeFees = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._cChargeFees = value
				Me.SendPropertyChanged("cChargeFees")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleCompanyTypeID", DbType:="Int NOT NULL")>  _
	Public Property lModuleCompanyTypeID() As Integer
		Get
			Return Me._lModuleCompanyTypeID
		End Get
		Set
			If ((Me._lModuleCompanyTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleCompanyTypeID = value
				Me.SendPropertyChanged("lModuleCompanyTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain Integer with no range check, so any value is stored and submitted as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBillingType", DbType:="Int NOT NULL")>  _
	Public Property lBillingType() As Integer
		Get
			Return Me._lBillingType
		End Get
		Set
			If ((Me._lBillingType = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lBillingType = value
				Me.SendPropertyChanged("lBillingType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable Equals counts two Nothing values as equal and Nothing as different from any
			' date, so clearing a set date raises both events.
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
			' Shared String.Equals tolerates Nothing and compares ordinally; Nothing and an empty
			' string differ, as do values that differ only in letter case.
			If (String.Equals(Me._szInsertID, value) = false) Then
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
	
	''' <summary>
	''' Bit column mapped to a nullable Boolean, so the row can hold True, False or Nothing; Nothing
	''' and False are distinct here, and switching between them raises the events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDisable", DbType:="Bit")>  _
	Public Property bytDisable() As System.Nullable(Of Boolean)
		Get
			Return Me._bytDisable
		End Get
		Set
			' The Nullable Equals check means False to False is ignored while Nothing to False
			' counts as a change.
			If (Me._bytDisable.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytDisable = value
				Me.SendPropertyChanged("bytDisable")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Skips raising when no handler is attached; the check reads the event's hidden delegate
		' field, which stays Nothing until a handler subscribes.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Overridable so a derived class can add behaviour around notification; each call allocates
	''' fresh arguments naming the changed property, so listeners such as the change tracker see
	''' which column moved.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

' Maps the photo instruction table to a full-row LINQ to SQL entity. It holds an archive type
' reference, optional instruction text, a sequence, and audit and concurrency columns. Its key is
' an identity column that the database fills on insert and that is copied back onto the object
' afterwards. Every setter raises PropertyChanging, writes the field and raises PropertyChanged,
' but only when the value differs, which drives the context's change tracking.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidPhotoInstruction")>  _
Public Class tblValidPhotoInstruction_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared empty-named args reused for every PropertyChanging event.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lPhotoInstructionID As Integer
	
	Private _lArchiveTypeID As Integer
	
	Private _szPhotoInstructions As String
	
	Private _iSequence As Short
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsDbGenerated leaves this column out of the INSERT, and AutoSync OnInsert reads the new
	''' identity back after SubmitChanges. A fresh object holds 0 until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPhotoInstructionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property lPhotoInstructionID() As Integer
		Get
			Return Me._lPhotoInstructionID
		End Get
		Set
			' Setting the key by hand on a new object changes only the local field, because the
			' database still chooses the value on insert.
			If ((Me._lPhotoInstructionID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lPhotoInstructionID = value
				Me.SendPropertyChanged("lPhotoInstructionID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain integer column with no association mapped on it here, so it stays a bare ID value. A
	''' new row left unset sends 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lArchiveTypeID", DbType:="Int NOT NULL")>  _
	Public Property lArchiveTypeID() As Integer
		Get
			Return Me._lArchiveTypeID
		End Get
		Set
			If ((Me._lArchiveTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lArchiveTypeID = value
				Me.SendPropertyChanged("lArchiveTypeID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar(256) without NOT NULL, so Nothing here is written as NULL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPhotoInstructions", DbType:="VarChar(256)")>  _
	Public Property szPhotoInstructions() As String
		Get
			Return Me._szPhotoInstructions
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, so changing "a" to "A" counts as a
			' change and raises both events.
			If (String.Equals(Me._szPhotoInstructions, value) = false) Then
				Me.SendPropertyChanging
				Me._szPhotoInstructions = value
				Me.SendPropertyChanged("szPhotoInstructions")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Required SmallInt; a new object sends 0 unless a sequence is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
	Public Property iSequence() As Short
		Get
			Return Me._iSequence
		End Get
		Set
			If ((Me._iSequence = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			' Nullable comparison: Nothing over Nothing raises no events, while Nothing over a set
			' date does.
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
	
	''' <summary>
	''' Mapped as a plain nullable SmallInt rather than a version column, so neither this entity nor
	''' LINQ to SQL changes it on update.
	''' </summary>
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Fired before the field write with the shared args. The context uses it to snapshot the
	''' entity before its first change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	''' <summary>
	''' Fired after the write with the name of the changed property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class

Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentUpdate")>  _
Public Class tblAssignmentUpdate_All
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _sAssignmentUpdateID As String
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _sDebtorAddressID As String
	
	Private _lUpdateTypeID As Integer
	
	Private _bytMakePrivate As Byte
	
	Private _szUpdateParagraph As String
	
	Private _szItem As String
	
	Private _lTaskFromUsersID As System.Nullable(Of Integer)
	
	Private _lTaskToUsersID As System.Nullable(Of Integer)
	
	Private _dtTaskDueDate As System.Nullable(Of Date)
	
	Private _bytTaskCompleted As System.Nullable(Of Byte)
	
	Private _dtTaskCompletedDate As System.Nullable(Of Date)
	
	Private _lTaskCompletedby As System.Nullable(Of Integer)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _bytGatewayCalled As System.Nullable(Of Byte)
	
	Private _lGatewayType As System.Nullable(Of Integer)
	
	Private _lUpdateStatusID As System.Nullable(Of Integer)
	
	Private _lCreatedByCompanyID As System.Nullable(Of Integer)
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentUpdateID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssignmentUpdateID() As String
		Get
			Return Me._sAssignmentUpdateID
		End Get
		Set
			If (String.Equals(Me._sAssignmentUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssignmentUpdateID = value
				Me.SendPropertyChanged("sAssignmentUpdateID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sDebtorAddressID", DbType:="Char(36)")>  _
	Public Property sDebtorAddressID() As String
		Get
			Return Me._sDebtorAddressID
		End Get
		Set
			If (String.Equals(Me._sDebtorAddressID, value) = false) Then
				Me.SendPropertyChanging
				Me._sDebtorAddressID = value
				Me.SendPropertyChanged("sDebtorAddressID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUpdateTypeID", DbType:="Int NOT NULL")>  _
	Public Property lUpdateTypeID() As Integer
		Get
			Return Me._lUpdateTypeID
		End Get
		Set
			If ((Me._lUpdateTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUpdateTypeID = value
				Me.SendPropertyChanged("lUpdateTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytMakePrivate", DbType:="TinyInt NOT NULL")>  _
	Public Property bytMakePrivate() As Byte
		Get
			Return Me._bytMakePrivate
		End Get
		Set
			If ((Me._bytMakePrivate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytMakePrivate = value
				Me.SendPropertyChanged("bytMakePrivate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUpdateParagraph", DbType:="VarChar(4096)")>  _
	Public Property szUpdateParagraph() As String
		Get
			Return Me._szUpdateParagraph
		End Get
		Set
			If (String.Equals(Me._szUpdateParagraph, value) = false) Then
				Me.SendPropertyChanging
				Me._szUpdateParagraph = value
				Me.SendPropertyChanged("szUpdateParagraph")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szItem", DbType:="VarChar(1024)")>  _
	Public Property szItem() As String
		Get
			Return Me._szItem
		End Get
		Set
			If (String.Equals(Me._szItem, value) = false) Then
				Me.SendPropertyChanging
				Me._szItem = value
				Me.SendPropertyChanged("szItem")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTaskFromUsersID", DbType:="Int")>  _
	Public Property lTaskFromUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lTaskFromUsersID
		End Get
		Set
			If (Me._lTaskFromUsersID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lTaskFromUsersID = value
				Me.SendPropertyChanged("lTaskFromUsersID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTaskToUsersID", DbType:="Int")>  _
	Public Property lTaskToUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lTaskToUsersID
		End Get
		Set
			If (Me._lTaskToUsersID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lTaskToUsersID = value
				Me.SendPropertyChanged("lTaskToUsersID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtTaskDueDate", DbType:="DateTime")>  _
	Public Property dtTaskDueDate() As System.Nullable(Of Date)
		Get
			Return Me._dtTaskDueDate
		End Get
		Set
			If (Me._dtTaskDueDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtTaskDueDate = value
				Me.SendPropertyChanged("dtTaskDueDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytTaskCompleted", DbType:="TinyInt")>  _
	Public Property bytTaskCompleted() As System.Nullable(Of Byte)
		Get
			Return Me._bytTaskCompleted
		End Get
		Set
			If (Me._bytTaskCompleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytTaskCompleted = value
				Me.SendPropertyChanged("bytTaskCompleted")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtTaskCompletedDate", DbType:="DateTime")>  _
	Public Property dtTaskCompletedDate() As System.Nullable(Of Date)
		Get
			Return Me._dtTaskCompletedDate
		End Get
		Set
			If (Me._dtTaskCompletedDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtTaskCompletedDate = value
				Me.SendPropertyChanged("dtTaskCompletedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTaskCompletedby", DbType:="Int")>  _
	Public Property lTaskCompletedby() As System.Nullable(Of Integer)
		Get
			Return Me._lTaskCompletedby
		End Get
		Set
			If (Me._lTaskCompletedby.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lTaskCompletedby = value
				Me.SendPropertyChanged("lTaskCompletedby")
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
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytGatewayCalled", DbType:="TinyInt")>  _
	Public Property bytGatewayCalled() As System.Nullable(Of Byte)
		Get
			Return Me._bytGatewayCalled
		End Get
		Set
			If (Me._bytGatewayCalled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytGatewayCalled = value
				Me.SendPropertyChanged("bytGatewayCalled")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lGatewayType", DbType:="Int")>  _
	Public Property lGatewayType() As System.Nullable(Of Integer)
		Get
			Return Me._lGatewayType
		End Get
		Set
			If (Me._lGatewayType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lGatewayType = value
				Me.SendPropertyChanged("lGatewayType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUpdateStatusID", DbType:="Int")>  _
	Public Property lUpdateStatusID() As System.Nullable(Of Integer)
		Get
			Return Me._lUpdateStatusID
		End Get
		Set
			If (Me._lUpdateStatusID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lUpdateStatusID = value
				Me.SendPropertyChanged("lUpdateStatusID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCreatedByCompanyID", DbType:="Int")>  _
	Public Property lCreatedByCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCreatedByCompanyID
		End Get
		Set
			If (Me._lCreatedByCompanyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lCreatedByCompanyID = value
				Me.SendPropertyChanged("lCreatedByCompanyID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

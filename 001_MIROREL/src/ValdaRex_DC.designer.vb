Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUpdateRequest")>  _
Public Class tblUpdateRequest_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
  
  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
  
  Private _sUpdateRequestID As String
  
  Private _lOCID As Integer
  
  Private _lORID As System.Nullable(Of Integer)
  
  Private _lOLID As Integer
  
  Private _sAssignmentID As String
  
  Private _sDebtorAddressID As String
  
  Private _lUpdateRequestTypeID As System.Nullable(Of Integer)
  
  Private _lUsersID As System.Nullable(Of Integer)
  
  Private _szNote As String
  
  Private _bytComplete As System.Nullable(Of Byte)
  
  Private _dtLastSyncDate As System.Nullable(Of Date)
  
  Private _szInsertID As String
  
  Private _dtInsertDate As System.Nullable(Of Date)
  
  Private _szLastUpdateID As String
  
  Private _dtLastUpdateDate As System.Nullable(Of Date)
  
  Private _iConcurrencyID As System.Nullable(Of Short)
  
  Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
  
  Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
  
  Public Sub New()
    MyBase.New
  End Sub
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sUpdateRequestID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
  Public Property sUpdateRequestID() As String
    Get
      Return Me._sUpdateRequestID
    End Get
    Set
      If (String.Equals(Me._sUpdateRequestID, value) = false) Then
        Me.SendPropertyChanging
        Me._sUpdateRequestID = value
        Me.SendPropertyChanged("sUpdateRequestID")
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
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUpdateRequestTypeID", DbType:="Int")>  _
  Public Property lUpdateRequestTypeID() As System.Nullable(Of Integer)
    Get
      Return Me._lUpdateRequestTypeID
    End Get
    Set
      If (Me._lUpdateRequestTypeID.Equals(value) = false) Then
        Me.SendPropertyChanging
        Me._lUpdateRequestTypeID = value
        Me.SendPropertyChanged("lUpdateRequestTypeID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
  Public Property lUsersID() As System.Nullable(Of Integer)
    Get
      Return Me._lUsersID
    End Get
    Set
      If (Me._lUsersID.Equals(value) = false) Then
        Me.SendPropertyChanging
        Me._lUsersID = value
        Me.SendPropertyChanged("lUsersID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szNote", DbType:="VarChar(1024)")>  _
  Public Property szNote() As String
    Get
      Return Me._szNote
    End Get
    Set
      If (String.Equals(Me._szNote, value) = false) Then
        Me.SendPropertyChanging
        Me._szNote = value
        Me.SendPropertyChanged("szNote")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytComplete", DbType:="TinyInt")>  _
  Public Property bytComplete() As System.Nullable(Of Byte)
    Get
      Return Me._bytComplete
    End Get
    Set
      If (Me._bytComplete.Equals(value) = false) Then
        Me.SendPropertyChanging
        Me._bytComplete = value
        Me.SendPropertyChanged("bytComplete")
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
  
  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub
  
  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class UrgentNote_DCDataContext
    Inherits DataContext
  
  Private Shared mappingSource As MappingSource = New AttributeMappingSource
  
  Public Sub New()
    MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As String)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As System.Data.IDbConnection)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public ReadOnly Property tblUrgentNote_Alls() As Table(Of tblUrgentNote_All)
    Get
      Return Me.GetTable(Of tblUrgentNote_All)
    End Get
  End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUrgentNote")>  _
Public Class tblUrgentNote_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
  
  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
  
  Private _sUrgentNoteID As String
  
  Private _lOCID As Integer
  
  Private _lORID As System.Nullable(Of Integer)
  
  Private _lOLID As Integer
  
  Private _sAssignmentNoteID As String
  
  Private _lUsersID As Integer
  
  Private _bytNoteRead As System.Nullable(Of Byte)
  
  Private _lAlertUsersID As System.Nullable(Of Integer)
  
  Private _dtAlertDate As System.Nullable(Of Date)
  
  Private _dtLastSyncDate As System.Nullable(Of Date)
  
  Private _szInsertID As String
  
  Private _dtInsertDate As System.Nullable(Of Date)
  
  Private _szLastUpdateID As String
  
  Private _dtLastUpdateDate As System.Nullable(Of Date)
  
  Private _iConcurrencyID As System.Nullable(Of Short)
  
  Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
  
  Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
  
  Public Sub New()
    MyBase.New
  End Sub
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sUrgentNoteID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
  Public Property sUrgentNoteID() As String
    Get
      Return Me._sUrgentNoteID
    End Get
    Set
      If (String.Equals(Me._sUrgentNoteID, value) = false) Then
        Me.SendPropertyChanging
        Me._sUrgentNoteID = value
        Me.SendPropertyChanged("sUrgentNoteID")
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
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentNoteID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
  Public Property sAssignmentNoteID() As String
    Get
      Return Me._sAssignmentNoteID
    End Get
    Set
      If (String.Equals(Me._sAssignmentNoteID, value) = false) Then
        Me.SendPropertyChanging
        Me._sAssignmentNoteID = value
        Me.SendPropertyChanged("sAssignmentNoteID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
  Public Property lUsersID() As Integer
    Get
      Return Me._lUsersID
    End Get
    Set
      If ((Me._lUsersID = value)  _
                  = false) Then
        Me.SendPropertyChanging
        Me._lUsersID = value
        Me.SendPropertyChanged("lUsersID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytNoteRead", DbType:="TinyInt")>  _
  Public Property bytNoteRead() As System.Nullable(Of Byte)
    Get
      Return Me._bytNoteRead
    End Get
    Set
      If (Me._bytNoteRead.Equals(value) = false) Then
        Me.SendPropertyChanging
        Me._bytNoteRead = value
        Me.SendPropertyChanged("bytNoteRead")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAlertUsersID", DbType:="Int")>  _
  Public Property lAlertUsersID() As System.Nullable(Of Integer)
    Get
      Return Me._lAlertUsersID
    End Get
    Set
      If (Me._lAlertUsersID.Equals(value) = false) Then
        Me.SendPropertyChanging
        Me._lAlertUsersID = value
        Me.SendPropertyChanged("lAlertUsersID")
      End If
    End Set
  End Property
  
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAlertDate", DbType:="DateTime")>  _
  Public Property dtAlertDate() As System.Nullable(Of Date)
    Get
      Return Me._dtAlertDate
    End Get
    Set
      If (Me._dtAlertDate.Equals(value) = false) Then
        Me.SendPropertyChanging
        Me._dtAlertDate = value
        Me.SendPropertyChanged("dtAlertDate")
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
  
  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub
  
  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
End Class

'''<summary>
'''BrivaNo_Test
'''</summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class UserActivityLocation_DCDataContext
    Inherits DataContext
  
  Private Shared mappingSource As MappingSource = New AttributeMappingSource
  
  Public Sub New()
    MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString6, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As String)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As System.Data.IDbConnection)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
    MyBase.New(connection, mappingSource)
  End Sub
  
  Public ReadOnly Property tblUserActivityLocaiton_Alls() As Table(Of tblUserActivityLocaiton_All)
    Get
      Return Me.GetTable(Of tblUserActivityLocaiton_All)
    End Get
  End Property
End Class

Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidGARDERAHoldReason")> _
Public Class tblValidGARDERAHoldReason_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _lHoldReasonID As Integer
    
    Private _szHoldReasonName As String
    
    Private _iSequence As Short
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHoldReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lHoldReasonID() As Integer
        Get
            Return Me._lHoldReasonID
        End Get
        Set
            If ((Me._lHoldReasonID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lHoldReasonID = value
                Me.SendPropertyChanged("lHoldReasonID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
    Public Property szHoldReasonName() As String
        Get
            Return Me._szHoldReasonName
        End Get
        Set
            If (String.Equals(Me._szHoldReasonName, value) = false) Then
                Me.SendPropertyChanging
                Me._szHoldReasonName = value
                Me.SendPropertyChanged("szHoldReasonName")
            End If
        End Set
    End Property
    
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
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidHoldReason")> _
Public Class tblValidHoldReason_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _lHoldReasonID As Integer
    
    Private _lHoldSubReasonID As System.Nullable(Of Integer)
    
    Private _szHoldReasonCode As String
    
    Private _szHoldReasonName As String
    
    Private _lIntegrationPartnerID As System.Nullable(Of Integer)
    
    Private _iSequence As Short
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHoldReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lHoldReasonID() As Integer
        Get
            Return Me._lHoldReasonID
        End Get
        Set
            If ((Me._lHoldReasonID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lHoldReasonID = value
                Me.SendPropertyChanged("lHoldReasonID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHoldSubReasonID", DbType:="Int")>  _
    Public Property lHoldSubReasonID() As System.Nullable(Of Integer)
        Get
            Return Me._lHoldSubReasonID
        End Get
        Set
            If (Me._lHoldSubReasonID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lHoldSubReasonID = value
                Me.SendPropertyChanged("lHoldSubReasonID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReasonCode", DbType:="VarChar(50)")>  _
    Public Property szHoldReasonCode() As String
        Get
            Return Me._szHoldReasonCode
        End Get
        Set
            If (String.Equals(Me._szHoldReasonCode, value) = false) Then
                Me.SendPropertyChanging
                Me._szHoldReasonCode = value
                Me.SendPropertyChanged("szHoldReasonCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
    Public Property szHoldReasonName() As String
        Get
            Return Me._szHoldReasonName
        End Get
        Set
            If (String.Equals(Me._szHoldReasonName, value) = false) Then
                Me.SendPropertyChanging
                Me._szHoldReasonName = value
                Me.SendPropertyChanged("szHoldReasonName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int")>  _
    Public Property lIntegrationPartnerID() As System.Nullable(Of Integer)
        Get
            Return Me._lIntegrationPartnerID
        End Get
        Set
            If (Me._lIntegrationPartnerID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lIntegrationPartnerID = value
                Me.SendPropertyChanged("lIntegrationPartnerID")
            End If
        End Set
    End Property
    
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
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidGARDERAHoldReason")> _
Public Class tblValidGARDERAHoldReason_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _lHoldReasonID As Integer
    
    Private _szHoldReasonName As String
    
    Private _iSequence As Short
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHoldReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lHoldReasonID() As Integer
        Get
            Return Me._lHoldReasonID
        End Get
        Set
            If ((Me._lHoldReasonID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lHoldReasonID = value
                Me.SendPropertyChanged("lHoldReasonID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
    Public Property szHoldReasonName() As String
        Get
            Return Me._szHoldReasonName
        End Get
        Set
            If (String.Equals(Me._szHoldReasonName, value) = false) Then
                Me.SendPropertyChanging
                Me._szHoldReasonName = value
                Me.SendPropertyChanged("szHoldReasonName")
            End If
        End Set
    End Property
    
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
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

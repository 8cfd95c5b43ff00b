Option Strict On
Option Explicit On


#Region " Clean Class "
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAddressMaintenance")>  _
Public Class tblValidAddressMaintenance_ALL
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _lAddressMaintenanceID As Integer
    
    Private _szAddressMaintenanceFormName As String
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressMaintenanceID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lAddressMaintenanceID() As Integer
        Get
            Return Me._lAddressMaintenanceID
        End Get
        Set
            If ((Me._lAddressMaintenanceID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAddressMaintenanceID = value
                Me.SendPropertyChanged("lAddressMaintenanceID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressMaintenanceFormName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szAddressMaintenanceFormName() As String
        Get
            Return Me._szAddressMaintenanceFormName
        End Get
        Set
            If (String.Equals(Me._szAddressMaintenanceFormName, value) = false) Then
                Me.SendPropertyChanging
                Me._szAddressMaintenanceFormName = value
                Me.SendPropertyChanged("szAddressMaintenanceFormName")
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
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAddressMaintenance")>  _
Public Class tblAddressMaintenance_ALL
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _lAddressMaintenanceID As Integer
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _szAddress1 As String
    
    Private _szAddress2 As String
    
    Private _szCity As String
    
    Private _lStateID As System.Nullable(Of Integer)
    
    Private _szZipcode As String
    
    Private _szLatitude As String
    
    Private _szLongitude As String
    
    Private _szCounty As String
    
    Private _lCountryID As System.Nullable(Of Integer)
    
    Private _lValidAddressMaintenanceID As System.Nullable(Of Integer)
    
    Private _bytDeleted As System.Nullable(Of Byte)
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressMaintenanceID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lAddressMaintenanceID() As Integer
        Get
            Return Me._lAddressMaintenanceID
        End Get
        Set
            If ((Me._lAddressMaintenanceID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAddressMaintenanceID = value
                Me.SendPropertyChanged("lAddressMaintenanceID")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress1", DbType:="VarChar(50)")>  _
    Public Property szAddress1() As String
        Get
            Return Me._szAddress1
        End Get
        Set
            If (String.Equals(Me._szAddress1, value) = false) Then
                Me.SendPropertyChanging
                Me._szAddress1 = value
                Me.SendPropertyChanged("szAddress1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress2", DbType:="VarChar(50)")>  _
    Public Property szAddress2() As String
        Get
            Return Me._szAddress2
        End Get
        Set
            If (String.Equals(Me._szAddress2, value) = false) Then
                Me.SendPropertyChanging
                Me._szAddress2 = value
                Me.SendPropertyChanged("szAddress2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(30)")>  _
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set
            If (String.Equals(Me._szCity, value) = false) Then
                Me.SendPropertyChanging
                Me._szCity = value
                Me.SendPropertyChanged("szCity")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int")>  _
    Public Property lStateID() As System.Nullable(Of Integer)
        Get
            Return Me._lStateID
        End Get
        Set
            If (Me._lStateID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lStateID = value
                Me.SendPropertyChanged("lStateID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZipcode", DbType:="VarChar(10)")>  _
    Public Property szZipcode() As String
        Get
            Return Me._szZipcode
        End Get
        Set
            If (String.Equals(Me._szZipcode, value) = false) Then
                Me.SendPropertyChanging
                Me._szZipcode = value
                Me.SendPropertyChanged("szZipcode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(20)")>  _
    Public Property szLatitude() As String
        Get
            Return Me._szLatitude
        End Get
        Set
            If (String.Equals(Me._szLatitude, value) = false) Then
                Me.SendPropertyChanging
                Me._szLatitude = value
                Me.SendPropertyChanged("szLatitude")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(20)")>  _
    Public Property szLongitude() As String
        Get
            Return Me._szLongitude
        End Get
        Set
            If (String.Equals(Me._szLongitude, value) = false) Then
                Me.SendPropertyChanging
                Me._szLongitude = value
                Me.SendPropertyChanged("szLongitude")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>  _
    Public Property szCounty() As String
        Get
            Return Me._szCounty
        End Get
        Set
            If (String.Equals(Me._szCounty, value) = false) Then
                Me.SendPropertyChanging
                Me._szCounty = value
                Me.SendPropertyChanged("szCounty")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCountryID", DbType:="Int")>  _
    Public Property lCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lCountryID
        End Get
        Set
            If (Me._lCountryID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lCountryID = value
                Me.SendPropertyChanged("lCountryID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lValidAddressMaintenanceID", DbType:="Int")>  _
    Public Property lValidAddressMaintenanceID() As System.Nullable(Of Integer)
        Get
            Return Me._lValidAddressMaintenanceID
        End Get
        Set
            If (Me._lValidAddressMaintenanceID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lValidAddressMaintenanceID = value
                Me.SendPropertyChanged("lValidAddressMaintenanceID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleted", DbType:="TinyInt")>  _
    Public Property bytDeleted() As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleted
        End Get
        Set
            If (Me._bytDeleted.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDeleted = value
                Me.SendPropertyChanged("bytDeleted")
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region


#Region " List Class "
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidAddressMaintenance")>  _
Public Class tblValidAddressMaintenance_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _lAddressMaintenanceID As Integer
    
    Private _szAddressMaintenanceFormName As String
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressMaintenanceID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lAddressMaintenanceID() As Integer
        Get
            Return Me._lAddressMaintenanceID
        End Get
        Set
            If ((Me._lAddressMaintenanceID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAddressMaintenanceID = value
                Me.SendPropertyChanged("lAddressMaintenanceID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressMaintenanceFormName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szAddressMaintenanceFormName() As String
        Get
            Return Me._szAddressMaintenanceFormName
        End Get
        Set
            If (String.Equals(Me._szAddressMaintenanceFormName, value) = false) Then
                Me.SendPropertyChanging
                Me._szAddressMaintenanceFormName = value
                Me.SendPropertyChanged("szAddressMaintenanceFormName")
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region

Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.tblValidPersonalPropertyNew")> _
Public Class tblValidPersonalPropertyNew_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lValidPersonalPropertyTypeID As Integer

    Private _szPersonalPropertyTypeName As String

    Private _lQuantityDefault As System.Nullable(Of Integer)

    Private _lCompanyID As Integer

    Private _bytDisplay As System.Nullable(Of Byte)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New
    End Sub

    <Column(Storage:="_lValidPersonalPropertyTypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lValidPersonalPropertyTypeID() As Integer
        Get
            Return Me._lValidPersonalPropertyTypeID
        End Get
        Set
            If ((Me._lValidPersonalPropertyTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lValidPersonalPropertyTypeID = value
                Me.SendPropertyChanged("lValidPersonalPropertyTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_szPersonalPropertyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szPersonalPropertyTypeName() As String
        Get
            Return Me._szPersonalPropertyTypeName
        End Get
        Set
            If (String.Equals(Me._szPersonalPropertyTypeName, value) = false) Then
                Me.SendPropertyChanging
                Me._szPersonalPropertyTypeName = value
                Me.SendPropertyChanged("szPersonalPropertyTypeName")
            End If
        End Set
    End Property

    <Column(Storage:="_lQuantityDefault", DbType:="Int")>  _
    Public Property lQuantityDefault() As System.Nullable(Of Integer)
        Get
            Return Me._lQuantityDefault
        End Get
        Set
            If (Me._lQuantityDefault.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lQuantityDefault = value
                Me.SendPropertyChanged("lQuantityDefault")
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set
            If ((Me._lCompanyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_bytDisplay", DbType:="TinyInt")>  _
    Public Property bytDisplay() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisplay
        End Get
        Set
            If (Me._bytDisplay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDisplay = value
                Me.SendPropertyChanged("bytDisplay")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<Table(Name:="dbo.tblValidPersonalPropertyNew")> _
Public Class tblValidPersonalPropertyNew_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lValidPersonalPropertyTypeID As Integer

    Private _szPersonalPropertyTypeName As String

    Private _lQuantityDefault As System.Nullable(Of Integer)

    Private _lCompanyID As Integer

    Private _bytDisplay As System.Nullable(Of Byte)

    Public Sub New()
        MyBase.New
    End Sub

    <Column(Storage:="_lValidPersonalPropertyTypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lValidPersonalPropertyTypeID() As Integer
        Get
            Return Me._lValidPersonalPropertyTypeID
        End Get
        Set
            If ((Me._lValidPersonalPropertyTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lValidPersonalPropertyTypeID = value
                Me.SendPropertyChanged("lValidPersonalPropertyTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_szPersonalPropertyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szPersonalPropertyTypeName() As String
        Get
            Return Me._szPersonalPropertyTypeName
        End Get
        Set
            If (String.Equals(Me._szPersonalPropertyTypeName, value) = false) Then
                Me.SendPropertyChanging
                Me._szPersonalPropertyTypeName = value
                Me.SendPropertyChanged("szPersonalPropertyTypeName")
            End If
        End Set
    End Property

    <Column(Storage:="_lQuantityDefault", DbType:="Int")>  _
    Public Property lQuantityDefault() As System.Nullable(Of Integer)
        Get
            Return Me._lQuantityDefault
        End Get
        Set
            If (Me._lQuantityDefault.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lQuantityDefault = value
                Me.SendPropertyChanged("lQuantityDefault")
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set
            If ((Me._lCompanyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_bytDisplay", DbType:="TinyInt")>  _
    Public Property bytDisplay() As System.Nullable(Of Byte)
        Get
            Return Me._bytDisplay
        End Get
        Set
            If (Me._bytDisplay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytDisplay = value
                Me.SendPropertyChanged("bytDisplay")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ValidPersonalPropertyStatus_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString7, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public ReadOnly Property tblValidPersonalPropertyStatus_Alls() As System.Data.Linq.Table(Of tblValidPersonalPropertyStatus_All)
        Get
            Return Me.GetTable(Of tblValidPersonalPropertyStatus_All)
        End Get
    End Property
    
    Public ReadOnly Property tblValidPersonalPropertyStatus_Lists() As System.Data.Linq.Table(Of tblValidPersonalPropertyStatus_List)
        Get
            Return Me.GetTable(Of tblValidPersonalPropertyStatus_List)
        End Get
    End Property
End Class

<Table(Name:="dbo.tblValidPersonalPropertyStatus")> _
Public Class tblValidPersonalPropertyStatus_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lPersonalPropertyStatusID As Integer

    Private _szPersonalPropertyStatusName As String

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

    <Column(Storage:="_lPersonalPropertyStatusID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lPersonalPropertyStatusID() As Integer
        Get
            Return Me._lPersonalPropertyStatusID
        End Get
        Set
            If ((Me._lPersonalPropertyStatusID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lPersonalPropertyStatusID = value
                Me.SendPropertyChanged("lPersonalPropertyStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_szPersonalPropertyStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szPersonalPropertyStatusName() As String
        Get
            Return Me._szPersonalPropertyStatusName
        End Get
        Set
            If (String.Equals(Me._szPersonalPropertyStatusName, value) = false) Then
                Me.SendPropertyChanging
                Me._szPersonalPropertyStatusName = value
                Me.SendPropertyChanged("szPersonalPropertyStatusName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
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

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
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

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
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

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDefaultViewPreferences")>  _
Public Class tblDefaultViewPreference_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lDefaultViewPreferenceID As Integer
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _lUsersID As Integer
    
    Private _lDefaultViewPreferenceTypeID As Integer
    
    Private _szDefaultViewPreferenceName As String
    
    Private _szDefaultViewPreferences As String
    
    Private _bytDefaultView As Boolean
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDefaultViewPreferenceID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lDefaultViewPreferenceID() As Integer
        Get
            Return Me._lDefaultViewPreferenceID
        End Get
        Set
            If ((Me._lDefaultViewPreferenceID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lDefaultViewPreferenceID = value
                Me.SendPropertyChanged("lDefaultViewPreferenceID")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDefaultViewPreferenceTypeID", DbType:="Int NOT NULL")>  _
    Public Property lDefaultViewPreferenceTypeID() As Integer
        Get
            Return Me._lDefaultViewPreferenceTypeID
        End Get
        Set
            If ((Me._lDefaultViewPreferenceTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lDefaultViewPreferenceTypeID = value
                Me.SendPropertyChanged("lDefaultViewPreferenceTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDefaultViewPreferenceName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szDefaultViewPreferenceName() As String
        Get
            Return Me._szDefaultViewPreferenceName
        End Get
        Set
            If (String.Equals(Me._szDefaultViewPreferenceName, value) = false) Then
                Me.SendPropertyChanging
                Me._szDefaultViewPreferenceName = value
                Me.SendPropertyChanged("szDefaultViewPreferenceName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDefaultViewPreferences", DbType:="VarChar(MAX) NOT NULL", CanBeNull:=false)>  _
    Public Property szDefaultViewPreferences() As String
        Get
            Return Me._szDefaultViewPreferences
        End Get
        Set
            If (String.Equals(Me._szDefaultViewPreferences, value) = false) Then
                Me.SendPropertyChanging
                Me._szDefaultViewPreferences = value
                Me.SendPropertyChanged("szDefaultViewPreferences")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDefaultView", DbType:="Bit NOT NULL")>  _
    Public Property bytDefaultView() As Boolean
        Get
            Return Me._bytDefaultView
        End Get
        Set
            If ((Me._bytDefaultView = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytDefaultView = value
                Me.SendPropertyChanged("bytDefaultView")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>  _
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
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDefaultViewPreferences")>  _
Public Class tblDefaultViewPreference_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lDefaultViewPreferenceID As Integer
    
    Private _lUsersID As Integer
    
    Private _lDefaultViewPreferenceTypeID As Integer
    
    Private _szDefaultViewPreferenceName As String
    
    Private _szDefaultViewPreferences As String
    
    Private _bytDefaultView As Boolean
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDefaultViewPreferenceID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lDefaultViewPreferenceID() As Integer
        Get
            Return Me._lDefaultViewPreferenceID
        End Get
        Set
            If ((Me._lDefaultViewPreferenceID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lDefaultViewPreferenceID = value
                Me.SendPropertyChanged("lDefaultViewPreferenceID")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lDefaultViewPreferenceTypeID", DbType:="Int NOT NULL")>  _
    Public Property lDefaultViewPreferenceTypeID() As Integer
        Get
            Return Me._lDefaultViewPreferenceTypeID
        End Get
        Set
            If ((Me._lDefaultViewPreferenceTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lDefaultViewPreferenceTypeID = value
                Me.SendPropertyChanged("lDefaultViewPreferenceTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDefaultViewPreferenceName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szDefaultViewPreferenceName() As String
        Get
            Return Me._szDefaultViewPreferenceName
        End Get
        Set
            If (String.Equals(Me._szDefaultViewPreferenceName, value) = false) Then
                Me.SendPropertyChanging
                Me._szDefaultViewPreferenceName = value
                Me.SendPropertyChanged("szDefaultViewPreferenceName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDefaultViewPreferences", DbType:="VarChar(MAX) NOT NULL", CanBeNull:=false)>  _
    Public Property szDefaultViewPreferences() As String
        Get
            Return Me._szDefaultViewPreferences
        End Get
        Set
            If (String.Equals(Me._szDefaultViewPreferences, value) = false) Then
                Me.SendPropertyChanging
                Me._szDefaultViewPreferences = value
                Me.SendPropertyChanged("szDefaultViewPreferences")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDefaultView", DbType:="Bit NOT NULL")>  _
    Public Property bytDefaultView() As Boolean
        Get
            Return Me._bytDefaultView
        End Get
        Set
            If ((Me._bytDefaultView = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytDefaultView = value
                Me.SendPropertyChanged("bytDefaultView")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class EmailLog_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    Private Shared mappingSource As MappingSource = New AttributeMappingSource()
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
    #End Region
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As MappingSource)
        MyBase.New(connection, mappingSource)
        OnCreated
    End Sub
    
    Public ReadOnly Property tblEmailLog_Alls() As Global.System.Data.Linq.Table(Of tblEmailLog_All)
        Get
            Return Me.GetTable(Of tblEmailLog_All)()
        End Get
    End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblEmailLog")>  _
Public Class tblEmailLog_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lEmailLogID As Integer
    
    Private _lOCID As System.Nullable(Of Integer)
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As System.Nullable(Of Integer)
    
    Private _lProgramID As Integer
    
    Private _lEmailType As System.Nullable(Of Integer)
    
    Private _szEmailSubject As String
    
    Private _szToEmail As String
    
    Private _szCCEmail As String
    
    Private _szBCCEmail As String
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Private _szPrimaryKey As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lEmailLogID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lEmailLogID() As Integer
        Get
            Return Me._lEmailLogID
        End Get
        Set
            If ((Me._lEmailLogID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lEmailLogID = value
                Me.SendPropertyChanged("lEmailLogID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int")>  _
    Public Property lOCID() As System.Nullable(Of Integer)
        Get
            Return Me._lOCID
        End Get
        Set
            If (Me._lOCID.Equals(value) = false) Then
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
    Public Property lOLID() As System.Nullable(Of Integer)
        Get
            Return Me._lOLID
        End Get
        Set
            If (Me._lOLID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lProgramID", DbType:="Int NOT NULL")>  _
    Public Property lProgramID() As Integer
        Get
            Return Me._lProgramID
        End Get
        Set
            If ((Me._lProgramID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lProgramID = value
                Me.SendPropertyChanged("lProgramID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lEmailType", DbType:="Int")>  _
    Public Property lEmailType() As System.Nullable(Of Integer)
        Get
            Return Me._lEmailType
        End Get
        Set
            If (Me._lEmailType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lEmailType = value
                Me.SendPropertyChanged("lEmailType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailSubject", DbType:="VarChar(200) NOT NULL", CanBeNull:=false)>  _
    Public Property szEmailSubject() As String
        Get
            Return Me._szEmailSubject
        End Get
        Set
            If (String.Equals(Me._szEmailSubject, value) = false) Then
                Me.SendPropertyChanging
                Me._szEmailSubject = value
                Me.SendPropertyChanged("szEmailSubject")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szToEmail", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)>  _
    Public Property szToEmail() As String
        Get
            Return Me._szToEmail
        End Get
        Set
            If (String.Equals(Me._szToEmail, value) = false) Then
                Me.SendPropertyChanging
                Me._szToEmail = value
                Me.SendPropertyChanged("szToEmail")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCCEmail", DbType:="VarChar(100)")>  _
    Public Property szCCEmail() As String
        Get
            Return Me._szCCEmail
        End Get
        Set
            If (String.Equals(Me._szCCEmail, value) = false) Then
                Me.SendPropertyChanging
                Me._szCCEmail = value
                Me.SendPropertyChanged("szCCEmail")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBCCEmail", DbType:="VarChar(100)")>  _
    Public Property szBCCEmail() As String
        Get
            Return Me._szBCCEmail
        End Get
        Set
            If (String.Equals(Me._szBCCEmail, value) = false) Then
                Me.SendPropertyChanging
                Me._szBCCEmail = value
                Me.SendPropertyChanged("szBCCEmail")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="Char(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="Char(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPrimaryKey", DbType:="VarChar(50)")>  _
    Public Property szPrimaryKey() As String
        Get
            Return Me._szPrimaryKey
        End Get
        Set
            If (String.Equals(Me._szPrimaryKey, value) = false) Then
                Me.SendPropertyChanging
                Me._szPrimaryKey = value
                Me.SendPropertyChanged("szPrimaryKey")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

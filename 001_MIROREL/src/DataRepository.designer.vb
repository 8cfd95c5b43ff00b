'''<summary>
'''A class representing a row from the 'dbo.tblPreCloseAssignment_Talvedex' table.
'''</summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblPreCloseAssignment_Talvedex")>  _
Public Class tblPreCloseAssignment_Talvedex_Count
    Implements Global.System.ComponentModel.INotifyPropertyChanging
    Implements Global.System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sPreCloseAssignmentID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As Global.System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        Call Me.OnCreated
    End Sub

    '''<summary>
    '''A Char(36) NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_sPreCloseAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sPreCloseAssignmentID() As String
        Get
            Return Me._sPreCloseAssignmentID
        End Get
        Set
            If (String.Equals(Me._sPreCloseAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sPreCloseAssignmentID = value
                Me.SendPropertyChanged("sPreCloseAssignmentID")
            End If
        End Set
    End Property

    '''<summary>
    '''A Int NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_lOCID", DbType:="Int NOT NULL")>  _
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

    '''<summary>
    '''A Int NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_lOLID", DbType:="Int NOT NULL")>  _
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

    '''<summary>
    '''A Char(36) NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute([Name]:="BrivaNo_test")>  _
Public Class PreCloseAssignment_DCDataContext
    Inherits Global.System.Data.Linq.DataContext

    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource

#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
        Call Me.OnCreated
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
        Call Me.OnCreated
    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
        Call Me.OnCreated
    End Sub

    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        Call Me.OnCreated
    End Sub

    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
        Call Me.OnCreated
    End Sub

    Public ReadOnly Property tblPreCloseAssignment_Alls() As Global.System.Data.Linq.Table(Of tblPreCloseAssignment_All)
        Get
            Return Me.GetTable(Of tblPreCloseAssignment_All)
        End Get
    End Property

    Public ReadOnly Property tblPreCloseAssignment_Counts() As Global.System.Data.Linq.Table(Of tblPreCloseAssignment_Count)
        Get
            Return Me.GetTable(Of tblPreCloseAssignment_Count)
        End Get
    End Property
End Class

'''<summary>
'''A class representing a row from the 'dbo.tblPreCloseAssignment' table.
'''</summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblPreCloseAssignment")>  _
Public Class tblPreCloseAssignment_All
    Implements Global.System.ComponentModel.INotifyPropertyChanging
    Implements Global.System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sPreCloseAssignmentID As String

    Private _lOCID As Integer

    Private _lORID As Global.System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _dtLastSyncDate As Date

    Private _szInsertID As String

    Private _dtInsertDate As Date

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Date

    Private _iConcurrencyID As Short

    Private _lCurrentAssignmentTier As Global.System.Nullable(Of Integer)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As Global.System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        Call Me.OnCreated
    End Sub

    '''<summary>
    '''A Char(36) NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_sPreCloseAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sPreCloseAssignmentID() As String
        Get
            Return Me._sPreCloseAssignmentID
        End Get
        Set
            If (String.Equals(Me._sPreCloseAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sPreCloseAssignmentID = value
                Me.SendPropertyChanged("sPreCloseAssignmentID")
            End If
        End Set
    End Property

    '''<summary>
    '''A Int NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_lOCID", DbType:="Int NOT NULL")>  _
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

    '''<summary>
    '''A Int value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As Global.System.Nullable(Of Integer)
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

    '''<summary>
    '''A Int NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_lOLID", DbType:="Int NOT NULL")>  _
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

    '''<summary>
    '''A Char(36) NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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

    '''<summary>
    '''A DateTime NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_dtLastSyncDate", DbType:="DateTime NOT NULL")>  _
    Public Property dtLastSyncDate() As Date
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If ((Me._dtLastSyncDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    '''<summary>
    '''A VarChar(50) NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_szInsertID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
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

    '''<summary>
    '''A DateTime NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_dtInsertDate", DbType:="DateTime NOT NULL")>  _
    Public Property dtInsertDate() As Date
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If ((Me._dtInsertDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    '''<summary>
    '''A VarChar(50) NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_szLastUpdateID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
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

    '''<summary>
    '''A DateTime NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_dtLastUpdateDate", DbType:="DateTime NOT NULL")>  _
    Public Property dtLastUpdateDate() As Date
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If ((Me._dtLastUpdateDate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    '''<summary>
    '''A SmallInt NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_iConcurrencyID", DbType:="SmallInt NOT NULL")>  _
    Public Property iConcurrencyID() As Short
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If ((Me._iConcurrencyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    '''<summary>
    '''A Int value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_lCurrentAssignmentTier", DbType:="Int")>  _
    Public Property lCurrentAssignmentTier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._lCurrentAssignmentTier
        End Get
        Set
            If (Me._lCurrentAssignmentTier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lCurrentAssignmentTier = value
                Me.SendPropertyChanged("lCurrentAssignmentTier")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<summary>
'''A class representing a row from the 'dbo.tblPreCloseAssignment' table.
'''</summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblPreCloseAssignment")>  _
Public Class tblPreCloseAssignment_Count
    Implements Global.System.ComponentModel.INotifyPropertyChanging
    Implements Global.System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _sPreCloseAssignmentID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As Global.System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        Call Me.OnCreated
    End Sub

    '''<summary>
    '''A Char(36) NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_sPreCloseAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sPreCloseAssignmentID() As String
        Get
            Return Me._sPreCloseAssignmentID
        End Get
        Set
            If (String.Equals(Me._sPreCloseAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sPreCloseAssignmentID = value
                Me.SendPropertyChanged("sPreCloseAssignmentID")
            End If
        End Set
    End Property

    '''<summary>
    '''A Int NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_lOCID", DbType:="Int NOT NULL")>  _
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

    '''<summary>
    '''A Int NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_lOLID", DbType:="Int NOT NULL")>  _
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

    '''<summary>
    '''A Char(36) NOT NULL value.
    '''</summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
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

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

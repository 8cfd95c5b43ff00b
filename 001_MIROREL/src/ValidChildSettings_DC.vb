Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Reads dbo.tblValidChildSettings.
''' </summary>
<Database(Name:="BrivaNo_Test")>
Public Class ValidChildSettings_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' Shared, so the mapping of tblValidChildSetting_List is read from its attributes once for all
    ''' contexts.
    ''' </summary>
    Private Shared mappingSource As MappingSource = New AttributeMappingSource

    ''' <summary>
    ''' With no parameterless constructor, every caller must supply the connection string or
    ''' connection.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The rows of dbo.tblValidChildSettings. Filtering on lMasterSettingID gives one setting's
    ''' options, and SubmitChanges writes any edits back.
    ''' </summary>
    Public ReadOnly Property tblValidChildSetting_Lists() As Table(Of tblValidChildSetting_List)
        Get
            Return Me.GetTable(Of tblValidChildSetting_List)
        End Get
    End Property
End Class

''' <summary>
''' The options a user setting can take, grouped by lMasterSettingID.
''' </summary>
<Table(Name:="dbo.tblValidChildSettings")>
Public Class tblValidChildSetting_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared unnamed args object, since the tracker does not need the member name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Fields are written directly by LINQ to SQL through the Storage names when rows load.
    ''' </summary>
    Private _lChildSettingID As Integer

    Private _lMasterSettingID As Integer

    Private _szChildSetting As String

    Private _szKey As String

    Private _iSequence As Short

    ''' <summary>
    ''' The key is not database-generated, so an insert sends the value held here, 0 if it was never
    ''' set, and a tracked row's key cannot be changed and submitted.
    ''' </summary>
    <Column(Storage:="_lChildSettingID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lChildSettingID() As Integer
        Get
            Return Me._lChildSettingID
        End Get
        Set(value As Integer)
            If ((Me._lChildSettingID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lChildSettingID = value
                Me.SendPropertyChanged("lChildSettingID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The class declares no Association, so no navigation property leads to the master setting.
    ''' Callers join or filter on this integer themselves.
    ''' </summary>
    <Column(Storage:="_lMasterSettingID", DbType:="Int NOT NULL")>
    Public Property lMasterSettingID() As Integer
        Get
            Return Me._lMasterSettingID
        End Get
        Set(value As Integer)
            If ((Me._lMasterSettingID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lMasterSettingID = value
                Me.SendPropertyChanged("lMasterSettingID")
            End If
        End Set
    End Property

    <Column(Storage:="_szChildSetting", DbType:="VarChar(50)")>
    Public Property szChildSetting() As String
        Get
            Return Me._szChildSetting
        End Get
        Set(value As String)
            If (String.Equals(Me._szChildSetting, value) = False) Then
                Me.SendPropertyChanging()
                Me._szChildSetting = value
                Me.SendPropertyChanged("szChildSetting")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable and up to 50 characters. Nothing in this class requires it to be unique within a
    ''' group.
    ''' </summary>
    <Column(Storage:="_szKey", DbType:="VarChar(50)")>
    Public Property szKey() As String
        Get
            Return Me._szKey
        End Get
        Set(value As String)
            If (String.Equals(Me._szKey, value) = False) Then
                Me.SendPropertyChanging()
                Me._szKey = value
                Me.SendPropertyChanged("szKey")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapping applies no ordering. SQL returns rows in no guaranteed order, so a query must
    ''' order by iSequence explicitly when display order matters. Short limits the value to −32768
    ''' to 32767.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(value As Short)
            ' An equal value returns early, so resetting the same sequence number does not mark
            ' the row changed.
            If ((Me._iSequence = value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before the field changes so the tracker can capture the original values.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object per call carries the changed member's name to listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

' Defines a LINQ to SQL context for dbo.tblValidMacroType and the class that maps every column of
' that table. The context returns one Table for this full class and one for
' tblValidMacroType_List, which maps a subset of the same table, so both views share rows and
' keys. Each entity setter compares the new value with the stored one. Only on a difference does
' it raise PropertyChanging, write the field and raise PropertyChanged. DataContext change
' tracking needs this order to capture original values before they are overwritten.
Imports Microsoft.VisualBasic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Partial Public Class ValidMacroType_DCDataContext
    Inherits DataContext

    ''' <summary>
    ''' This field is shared so that the attribute metadata is built into one mapping model and
    ''' reused by every context that relies on it.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    Public Sub New()
        ' The connection string comes from the BrivaNo_TestConnectionString3 application setting.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter shadows the shared field, so this overload uses the caller's mapping instead
    ''' of the attribute one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable returns this context's table for the type. Queries built on it run as SQL only when
    ''' they are enumerated, and edits to its entities are saved by SubmitChanges.
    ''' </summary>
    Public ReadOnly Property tblValidMacroType_Alls() As System.Data.Linq.Table(Of tblValidMacroType_All)
        Get
            Return Me.GetTable(Of tblValidMacroType_All)()
        End Get
    End Property
    Public ReadOnly Property tblValidMacroType_Lists() As System.Data.Linq.Table(Of tblValidMacroType_List)
        Get
            Return Me.GetTable(Of tblValidMacroType_List)()
        End Get
    End Property

End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidMacroType")> _
Partial Public Class tblValidMacroType_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Public Columns"
    ''' <summary>
    ''' The column attributes name these fields as Storage, so LINQ to SQL fills them directly when
    ''' it loads rows, without going through the setters.
    ''' </summary>
    Private _lMacroTypeID As Integer

    Private _szMacroTypeName As String

    Private _iSequence As System.Nullable(Of Short)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' This is the primary key. It is used for identity tracking and to find the row on update and
    ''' delete. LINQ to SQL rejects a change to it on an attached entity when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMacroTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lMacroTypeID As Integer
        Get
            Return Me._lMacroTypeID
        End Get
        Set(value As Integer)
            ' Plain inequality is enough for a non-nullable Integer. Assigning the same ID again
            ' raises no events and leaves the entity unchanged.
            If (Me._lMacroTypeID <> value) Then
                Me.SendPropertyChanging()
                Me._lMacroTypeID = value
                Me.SendPropertyChanged("lMacroTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is declared NOT NULL with CanBeNull False, so a saved row needs a name other than
    ''' Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMacroTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szMacroTypeName As String
        Get
            Return Me._szMacroTypeName
        End Get
        Set(value As String)
            If (String.Equals(Me._szMacroTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szMacroTypeName = value
                Me.SendPropertyChanged("szMacroTypeName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This sequence is nullable, so Nothing maps to SQL NULL and a new entity does not default to
    ''' 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt")> _
    Public Property iSequence As System.Nullable(Of Short)
        Get
            Return Me._iSequence
        End Get
        Set(value As System.Nullable(Of Short))
            ' Nullable Equals is true for two Nothing values and otherwise compares the numbers.
            ' For example, 3 against 3 raises nothing, while Nothing against 0 raises both events.
            If (Me._iSequence.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date is nullable so that an unset value maps to NULL rather than to Date's default,
    ''' which is earlier than any date SQL DateTime accepts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is SmallInt, so its values run from -32768 to 32767, and Nothing maps to NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
#End Region

#Region "Events"
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One instance serves all entities and properties, which avoids an allocation per change, but
    ''' every PropertyChanging event carries an empty property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = _
            New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
#End Region

    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' This is raised after the field is written, with a new args object that carries the
    ''' property's name so listeners can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

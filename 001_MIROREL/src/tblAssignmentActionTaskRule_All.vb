' Maps one row of the dbo.tblAssignmentActionTaskRules table for LINQ to SQL with the same
' change-notifying pattern. Each setter compares the new value, raises PropertyChanging, writes
' the private field, then raises PropertyChanged with the property name. No associations are
' declared here, so lAssignmentActionRuleID is a plain integer column and setting it neither loads
' nor checks a related row. The database generates the primary key, and both notification helpers
' raise events only when a handler is attached.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentActionTaskRules")>  _
Public Class tblAssignmentActionTaskRule_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by all instances, this argument carries no property name, so a listener learns only
    ''' that some property of this row is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lAssignmentActionTaskRuleID As Integer
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _lAssignmentActionRuleID As Integer
    
    Private _lAssignmentActionTaskID As Integer
    
    Private _bytVisible As Boolean
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    ''' <summary>
    ''' The database fills this identity key, and AutoSync.OnInsert copies it back after an insert.
    ''' No association depends on the key, so its setter has no foreign-key guard and accepts any
    ''' value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionTaskRuleID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lAssignmentActionTaskRuleID() As Integer
        Get
            Return Me._lAssignmentActionTaskRuleID
        End Get
        Set
            ' Equal values skip both events, so only a real change marks the row as modified.
            If ((Me._lAssignmentActionTaskRuleID = value)  _
                        = false) Then
                ' Changing is raised before the write so the old value is still in place for a
                ' change tracker.
                Me.SendPropertyChanging
                Me._lAssignmentActionTaskRuleID = value
                Me.SendPropertyChanged("lAssignmentActionTaskRuleID")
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
            ' Nullable.Equals makes Nothing equal to Nothing, so clearing an empty value raises
            ' nothing, while Nothing against any number counts as a change.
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
    
    ''' <summary>
    ''' The key is stored as a plain number. Nothing here checks that a tblAssignmentActionRule_All
    ''' row with this key exists, and no loaded entity is kept in step with it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionRuleID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentActionRuleID() As Integer
        Get
            Return Me._lAssignmentActionRuleID
        End Get
        Set
            If ((Me._lAssignmentActionRuleID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentActionRuleID = value
                Me.SendPropertyChanged("lAssignmentActionRuleID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionTaskID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentActionTaskID() As Integer
        Get
            Return Me._lAssignmentActionTaskID
        End Get
        Set
            If ((Me._lAssignmentActionTaskID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentActionTaskID = value
                Me.SendPropertyChanged("lAssignmentActionTaskID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytVisible", DbType:="Bit NOT NULL")>  _
    Public Property bytVisible() As Boolean
        Get
            Return Me._bytVisible
        End Get
        Set
            If ((Me._bytVisible = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytVisible = value
                Me.SendPropertyChanged("bytVisible")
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
    
    ''' <summary>
    ''' The setter does not check the VarChar(50) limit, so an overlong string is kept as given
    ''' until the database write.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' String.Equals compares ordinally and handles Nothing, so Nothing and an empty string
            ' are different values and switching between them raises both events.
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
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the delegate behind the event and is Nothing while no handler is
    ''' attached, so this check skips raising when nobody listens.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' New arguments are built on each call, but only when a handler is attached. The name passed
    ''' must match the property for a binding to refresh the right value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

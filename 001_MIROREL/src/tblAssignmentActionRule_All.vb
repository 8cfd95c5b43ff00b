' Maps one row of the dbo.tblAssignmentActionRules table to an object that LINQ to SQL can query,
' insert and update. Each column property keeps its value in a private field. When a new value
' differs from the stored one, the setter raises PropertyChanging before the write and
' PropertyChanged after it, which is how change tracking learns the row is dirty. Two EntityRef
' fields hold the two ends of a one-to-one association of the table with itself on
' lAssignmentActionRuleID, and their setters call each other to keep both ends and the key field
' consistent.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentActionRules")>  _
Public Class tblAssignmentActionRule_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging notification
    ''' of every entity, so raising it allocates nothing, but listeners cannot tell which property
    ''' is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lAssignmentActionRuleID As Integer
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _lAssignmentActionID As Integer
    
    Private _lAssignmentTypeID As Integer
    
    Private _lAssignmentStatusID As Integer
    
    Private _lCompanyTypeID As Integer
    
    Private _lCompanyID As Integer
    
    Private _bytVisible As Boolean
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Holds the partner row on the non-foreign-key side of the self-association and is filled
    ''' through the tblAssignmentActionRule_All property.
    ''' </summary>
    Private _tblAssignmentActionRule_All As EntityRef(Of tblAssignmentActionRule_All)
    
    ''' <summary>
    ''' Holds the partner row on the foreign-key side; while it has a loaded or assigned value, the
    ''' primary key cannot be set directly.
    ''' </summary>
    Private _tblAssignmentActionRule As EntityRef(Of tblAssignmentActionRule_All)
    
    Public Sub New()
        MyBase.New
        ' Both references start as default EntityRef values, empty and neither loaded nor
        ' assigned, so HasLoadedOrAssignedValue stays false until a setter or the data context
        ' fills them.
        Me._tblAssignmentActionRule_All = CType(Nothing,EntityRef(Of tblAssignmentActionRule_All))
        Me._tblAssignmentActionRule = CType(Nothing,EntityRef(Of tblAssignmentActionRule_All))
    End Sub
    
    ''' <summary>
    ''' The database generates this identity primary key, and AutoSync.OnInsert has LINQ to SQL copy
    ''' the new value back after an insert, so a new object holds 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionRuleID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lAssignmentActionRuleID() As Integer
        Get
            Return Me._lAssignmentActionRuleID
        End Get
        Set
            ' An equal value returns early, so setting the same key again raises no events and is
            ' not seen as a change.
            If ((Me._lAssignmentActionRuleID = value)  _
                        = false) Then
                ' Once the foreign-key association holds an entity, changing the key directly
                ' would leave the key and the referenced row disagreeing, so the setter refuses
                ' it; assign tblAssignmentActionRule instead, which writes the field itself.
                If Me._tblAssignmentActionRule.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' PropertyChanging fires while the old value is still in the field so a change
                ' tracker can record it, and PropertyChanged follows the write.
                Me.SendPropertyChanging
                Me._lAssignmentActionRuleID = value
                Me.SendPropertyChanged("lAssignmentActionRuleID")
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
            ' Nullable.Equals treats two Nothing values as equal and Nothing against a number as
            ' different, so clearing a value that is already empty raises no events.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentActionID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentActionID() As Integer
        Get
            Return Me._lAssignmentActionID
        End Get
        Set
            If ((Me._lAssignmentActionID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentActionID = value
                Me.SendPropertyChanged("lAssignmentActionID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set
            If ((Me._lAssignmentTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set
            If ((Me._lAssignmentStatusID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL")>  _
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set
            If ((Me._lCompanyTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lCompanyTypeID = value
                Me.SendPropertyChanged("lCompanyTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")>  _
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
    ''' The setter does not check the 50-character limit of the column, so an overlong string is
    ''' accepted here and only reaches the limit at the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' String.Equals is ordinal and accepts Nothing, so Nothing and an empty string count
            ' as different values and switching between them raises both events.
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
    
    ''' <summary>
    ''' This is the non-foreign-key end of a one-to-one self-association that matches this row's
    ''' lAssignmentActionRuleID to the same column of its partner, and IsUnique allows at most one
    ''' partner.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblAssignmentActionRule_All_tblAssignmentActionRule_All", Storage:="_tblAssignmentActionRule_All", ThisKey:="lAssignmentActionRuleID", OtherKey:="lAssignmentActionRuleID", IsUnique:=true, IsForeignKey:=false)>  _
    Public Property tblAssignmentActionRule_All() As tblAssignmentActionRule_All
        Get
            Return Me._tblAssignmentActionRule_All.Entity
        End Get
        Set
            Dim previousValue As tblAssignmentActionRule_All = Me._tblAssignmentActionRule_All.Entity
            ' The OrElse lets an unchanged value through when the reference was never loaded or
            ' assigned, so it becomes marked as assigned, for example when Nothing is set on a
            ' fresh object.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tblAssignmentActionRule_All.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The old partner is detached by clearing this side before the partner's
                ' back-reference. When the partner's setter calls back here, it finds nothing left
                ' to undo and the exchange stops.
                If (Not (previousValue) Is Nothing) Then
                    Me._tblAssignmentActionRule_All.Entity = Nothing
                    previousValue.tblAssignmentActionRule = Nothing
                End If
                ' The entity is stored before the back-reference is set. When value's setter calls
                ' back into this property with Me, the previous value already equals Me and the
                ' reference counts as assigned, so the mutual calls end after one round.
                Me._tblAssignmentActionRule_All.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblAssignmentActionRule = Me
                End If
                Me.SendPropertyChanged("tblAssignmentActionRule_All")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the foreign-key end of the same association, and assigning it also copies the
    ''' partner's key into this row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblAssignmentActionRule_All_tblAssignmentActionRule_All", Storage:="_tblAssignmentActionRule", ThisKey:="lAssignmentActionRuleID", OtherKey:="lAssignmentActionRuleID", IsForeignKey:=true)>  _
    Public Property tblAssignmentActionRule() As tblAssignmentActionRule_All
        Get
            Return Me._tblAssignmentActionRule.Entity
        End Get
        Set
            Dim previousValue As tblAssignmentActionRule_All = Me._tblAssignmentActionRule.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tblAssignmentActionRule.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tblAssignmentActionRule.Entity = Nothing
                    previousValue.tblAssignmentActionRule_All = Nothing
                End If
                Me._tblAssignmentActionRule.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblAssignmentActionRule_All = Me
                    ' The key goes straight into the field, not through lAssignmentActionRuleID,
                    ' which bypasses that setter's exception check and raises no separate key
                    ' notification. For example, assigning a partner whose key is 7 sets this
                    ' row's key to 7.
                    Me._lAssignmentActionRuleID = value.lAssignmentActionRuleID
                Else
                    ' With no partner the key falls back to 0, the same value a row holds before
                    ' the database has generated its identity.
                    Me._lAssignmentActionRuleID = 0
                End If
                Me.SendPropertyChanged("tblAssignmentActionRule")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanging with the shared empty arguments only when a handler is attached.
    ''' PropertyChangingEvent is the hidden delegate field that Visual Basic declares for the event,
    ''' and it is Nothing while there are no subscribers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds new arguments carrying the property name only when a handler is attached. Each setter
    ''' passes its own property name, so a binding can tell which value to refresh.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

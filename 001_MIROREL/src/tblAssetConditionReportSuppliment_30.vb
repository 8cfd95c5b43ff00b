' Maps each row of dbo.tblAssetConditionReportSuppliment to an object with five columns, keyed by
' a Char(36) string. Every setter follows one sequence: return if the value is unchanged, call the
' partial Changing hook, raise PropertyChanging, store the value, raise PropertyChanged with the
' property name, then call the partial Changed hook. A DataContext that tracks the object listens
' to PropertyChanging to copy the original values before the first change, so the event must come
' before the assignment. Loading rows fills the private fields named by each Storage argument
' directly, so loading raises no events and calls no hooks.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssetConditionReportSuppliment")>  _
Partial Public Class tblAssetConditionReportSuppliment_30
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared args object with an empty name serves every PropertyChanging event. Handlers
    ''' learn that the object is about to change but not which property; PropertyChanged carries the
    ''' name instead.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _sConditionReportSupplimentID As String
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _sAssetConditionReportID As String
    
    Private _lSupplimentItem30 As System.Nullable(Of Integer)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnsConditionReportSupplimentIDChanging(value As String)
    End Sub
    Partial Private Sub OnsConditionReportSupplimentIDChanged()
    End Sub
    Partial Private Sub OnlOCIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnlOCIDChanged()
    End Sub
    Partial Private Sub OnlOLIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnlOLIDChanged()
    End Sub
    Partial Private Sub OnsAssetConditionReportIDChanging(value As String)
    End Sub
    Partial Private Sub OnsAssetConditionReportIDChanged()
    End Sub
    Partial Private Sub OnlSupplimentItem30Changing(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnlSupplimentItem30Changed()
    End Sub
    #End Region
    
    ''' <summary>
    ''' LINQ to SQL uses this constructor when it builds objects from query results, so OnCreated
    ''' runs for loaded rows too. OnCreated has no effect unless another part of the partial class
    ''' gives it a body.
    ''' </summary>
    Public Sub New()
        MyBase.New
        OnCreated
    End Sub
    
    ''' <summary>
    ''' Char(36) is fixed width, so a shorter key such as "AB" comes back from SQL Server padded
    ''' with 34 spaces and no longer equals the string first assigned. LINQ to SQL refuses a changed
    ''' key on a tracked object when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sConditionReportSupplimentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sConditionReportSupplimentID() As String
        Get
            Return _sConditionReportSupplimentID
        End Get
        Set
            ' The shared String.Equals compares ordinally and accepts Nothing. Assigning identical
            ' text does nothing, but assigning "" over Nothing, or "a" over "A", counts as a
            ' change and raises both events.
            If (String.Equals(_sConditionReportSupplimentID, value) = false) Then
                Me.OnsConditionReportSupplimentIDChanging(value)
                Me.SendPropertyChanging
                _sConditionReportSupplimentID = value
                Me.SendPropertyChanged("sConditionReportSupplimentID")
                Me.OnsConditionReportSupplimentIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return _lOCID
        End Get
        Set
            If ((_lOCID = value)  _
                        = false) Then
                Me.OnlOCIDChanging(value)
                Me.SendPropertyChanging
                _lOCID = value
                Me.SendPropertyChanged("lOCID")
                Me.OnlOCIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return _lOLID
        End Get
        Set
            If ((_lOLID = value)  _
                        = false) Then
                Me.OnlOLIDChanging(value)
                Me.SendPropertyChanging
                _lOLID = value
                Me.SendPropertyChanged("lOLID")
                Me.OnlOLIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetConditionReportID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssetConditionReportID() As String
        Get
            Return _sAssetConditionReportID
        End Get
        Set
            If (String.Equals(_sAssetConditionReportID, value) = false) Then
                Me.OnsAssetConditionReportIDChanging(value)
                Me.SendPropertyChanging
                _sAssetConditionReportID = value
                Me.SendPropertyChanged("sAssetConditionReportID")
                Me.OnsAssetConditionReportIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem30", DbType:="Int")>  _
    Public Property lSupplimentItem30() As System.Nullable(Of Integer)
        Get
            Return _lSupplimentItem30
        End Get
        Set
            ' Nullable Equals treats two empty values as equal. Setting Nothing while the field is
            ' already Nothing raises no events; setting 5 over Nothing does, and the column is
            ' written as NULL only when Nothing is stored.
            If (_lSupplimentItem30.Equals(value) = false) Then
                Me.OnlSupplimentItem30Changing(value)
                Me.SendPropertyChanging
                _lSupplimentItem30 = value
                Me.SendPropertyChanged("lSupplimentItem30")
                Me.OnlSupplimentItem30Changed
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field behind the event. It stays Nothing until a
        ' handler subscribes, for example a DataContext that starts tracking the object.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

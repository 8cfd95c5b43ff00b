' Maps rows of dbo.tblAssetCondition for LINQ to SQL, covering only the seven columns declared
' below. Each property setter compares the new value with the stored one and does nothing if they
' are equal. On a real change it raises PropertyChanging before the assignment and PropertyChanged
' after it, so a DataContext tracking this object can record the old values and flag the row for
' update.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.tblAssetCondition")> _
Public Class tblAssetCondition_Count
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _sAssetConditionID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssetID As String

    Private _dtCRFormComplete As System.Nullable(Of Date)

    Private _lCRTypeID As System.Nullable(Of Integer)

    Private _bytCRDamage As System.Nullable(Of Byte)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name serves every PropertyChanging
    ''' notification, so listeners learn only that the object is about to change, not which
    ''' property.
    ''' </summary>
    Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' As the primary key, this value drives LINQ to SQL row identity and the WHERE clause of
    ''' updates and deletes.
    ''' </summary>
    <Column(Storage:="_sAssetConditionID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sAssetConditionID() As String
        Get
            Return Me._sAssetConditionID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so assigning Nothing to a
            ' field that is already Nothing raises no events.
            If (String.Equals(Me._sAssetConditionID, value) = False) Then
                ' This call must come before the assignment so a tracker can capture the original
                ' value while it is still stored.
                Me.SendPropertyChanging()
                Me._sAssetConditionID = value
                Me.SendPropertyChanged("sAssetConditionID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' For value types a plain equality test is enough; assigning 5 when the field already
            ' holds 5 raises no events.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssetID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtCRFormComplete", DbType:="DateTime")> _
    Public Property dtCRFormComplete() As System.Nullable(Of Date)
        Get
            Return Me._dtCRFormComplete
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any date. Setting Nothing over Nothing is silent, while setting a date over Nothing
            ' raises both events.
            If (Me._dtCRFormComplete.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtCRFormComplete = value
                Me.SendPropertyChanged("dtCRFormComplete")
            End If
        End Set
    End Property

    <Column(Storage:="_lCRTypeID", DbType:="Int")> _
    Public Property lCRTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lCRTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCRTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lCRTypeID = value
                Me.SendPropertyChanged("lCRTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The TinyInt column holds 0 through 255, which matches the range of Byte.
    ''' </summary>
    <Column(Storage:="_bytCRDamage", DbType:="TinyInt")> _
    Public Property bytCRDamage() As System.Nullable(Of Byte)
        Get
            Return Me._bytCRDamage
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytCRDamage.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._bytCRDamage = value
                Me.SendPropertyChanged("bytCRDamage")
            End If
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate VB creates for the event, and it is
        ' Nothing until a handler subscribes.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing notification, each call allocates new arguments carrying the
            ' specific property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

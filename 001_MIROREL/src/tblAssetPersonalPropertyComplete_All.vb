' Maps each row of dbo.tblAssetPersonalPropertyComplete to one object for LINQ to SQL. Each column
' has one mapped property, and the class has no other logic. Every setter follows the same order:
' it compares the new value with the stored field, and only when they differ does it raise
' PropertyChanging, write the field, then raise PropertyChanged with the property name. A
' DataContext uses the changing notice to copy original values before they are overwritten. Rows
' it loads are written straight into the Storage fields, so loading raises no events.
Imports System
Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

''' <summary>
''' No column here is marked IsVersion and none sets UpdateCheck, so every mapped column keeps the
''' default check. Its original value goes into the WHERE clause of updates and deletes, and a row
''' changed in the database since it was read makes SubmitChanges report a conflict.
''' </summary>
<Table(Name:="dbo.tblAssetPersonalPropertyComplete")>  _
Public Class tblAssetPersonalPropertyComplete_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One instance is shared by every object and every setter. Its property name is empty, so a
    ''' PropertyChanging handler learns which object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _sAssetPersonalPropertyCompleteID As String
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _sAssetPersonalPropertyID As String
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Leaves every field at its default: strings and nullable values are Nothing, and the two
    ''' Integer IDs are 0. The two Char(36) NOT NULL columns therefore need a value before an
    ''' insert, or the database will refuse the row.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' IsPrimaryKey makes this the identity a DataContext uses to track the object and to find its
    ''' row on update or delete. Char(36) is fixed length, so on SQL Server a shorter value is
    ''' stored padded with spaces and comes back longer than it was assigned.
    ''' </summary>
    <Column(Storage:="_sAssetPersonalPropertyCompleteID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sAssetPersonalPropertyCompleteID() As String
        Get
            Return Me._sAssetPersonalPropertyCompleteID
        End Get
        Set
            ' Shared String.Equals accepts Nothing on either side and compares ordinally. So
            ' Nothing against "", or "abc" against "ABC", counts as a change and raises both
            ' events.
            If (String.Equals(Me._sAssetPersonalPropertyCompleteID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetPersonalPropertyCompleteID = value
                Me.SendPropertyChanged("sAssetPersonalPropertyCompleteID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' A new object starts at 0, so assigning 0 before any other value raises no events and
            ' leaves the object looking unchanged.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing as unequal to 0.
            ' Clearing an already empty value does nothing, while setting 0 on an empty field
            ' raises both events.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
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
    
    <Column(Storage:="_sAssetPersonalPropertyID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssetPersonalPropertyID() As String
        Get
            Return Me._sAssetPersonalPropertyID
        End Get
        Set
            If (String.Equals(Me._sAssetPersonalPropertyID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetPersonalPropertyID = value
                Me.SendPropertyChanged("sAssetPersonalPropertyID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' Date Equals compares ticks only, so a value with the same ticks but a different
            ' DateTimeKind is not seen as a change and is not stored.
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
    
    ''' <summary>
    ''' Mapped as a plain nullable SmallInt (-32768 to 32767) and not marked IsVersion. Nothing in
    ''' this class changes it, and it joins the update check like every other column.
    ''' </summary>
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
    
    ''' <summary>
    ''' Each setter calls this before the field is written. The If tests the delegate field Visual
    ''' Basic generates behind the event, which is Nothing while no handler is attached. An override
    ''' that skips this base call leaves listeners such as a DataContext with no notice before the
    ''' field changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, tblAssetPersonalPropertyComplete_All.emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Runs after the field is written, with the exact property name. Unlike the shared changing
    ''' args, a new args object is created on each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps every column of dbo.tblValidHoldReasonVallaTor. With no UpdateCheck set, LINQ to SQL
''' compares each mapped column against the database when an update is submitted.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidHoldReasonVallaTor")> _
Public Class tblValidHoldReasonVallaTor_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One instance serves every object of this class and every PropertyChanging event. Its
    ''' property name is empty, so handlers learn only that the sender is about to change, not which
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL writes the backing fields directly through the Storage names in the column
    ''' attributes. Loading a row therefore runs no setter and raises no events.
    ''' </summary>
    Private _lHoldReasonID As Integer

    Private _szHoldReasonName As String

    Private _iSequence As Short

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Key column. LINQ to SQL uses it to tell tracked rows apart and to find the row in the WHERE
    ''' clause of updates and deletes.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHoldReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property lHoldReasonID() As Integer
        Get
            Return Me._lHoldReasonID
        End Get
        Set(ByVal value As Integer)
            ' Only a real change notifies. Setting the current value again raises nothing, so the
            ' change tracker never marks the row as modified.
            If ((Me._lHoldReasonID = value) = false) Then
                ' Changing is raised before the field is written so a listening tracker can still
                ' copy the old value. Swapping these two steps would hand it the new value
                ' instead.
                Me.SendPropertyChanging
                Me._lHoldReasonID = value
                Me.SendPropertyChanged("lHoldReasonID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts Nothing and any length, yet the column is NOT NULL VarChar(100). Values
    ''' outside that are not caught here and only meet the column's limits when changes are
    ''' submitted.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=false)> _
    Public Property szHoldReasonName() As String
        Get
            Return Me._szHoldReasonName
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals compares ordinally and treats two Nothing values as equal. So
            ' "A" to "a" is a change, Nothing to Nothing is not, and Nothing to an empty string is
            ' a change.
            If (String.Equals(Me._szHoldReasonName, value) = false) Then
                Me.SendPropertyChanging
                Me._szHoldReasonName = value
                Me.SendPropertyChanged("szHoldReasonName")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) = false) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals treats two empty values as equal and otherwise compares the dates.
            ' Going from Nothing to a date, or back again, counts as a change.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' There is no version or update-check setting here, so this is compared like the other
    ''' columns. Nothing in this class alters it when saving.
    ''' </summary>
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after the write with the literal name each setter passes. Renaming a property means
    ''' changing that string too.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event.
        ' It is Nothing while no handler is attached, and then nothing is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Builds new arguments on every call, unlike the changing notification, because each one
    ''' carries the name of the property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

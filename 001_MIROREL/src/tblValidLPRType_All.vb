' Maps every column of dbo.tblValidLPRType for LINQ to SQL: a key, a name, a sequence, and the
' insert, update and concurrency fields. Each setter follows the same order. It does nothing if
' the new value equals the stored one. Otherwise it raises PropertyChanging, writes the field,
' then raises PropertyChanged with the property's name. A DataContext listens to PropertyChanging
' to keep the original values, so the event must fire before the assignment. An equal value raises
' nothing and leaves the entity unchanged. The same table is also mapped by tblValidLPRType_List.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidLPRType")> _
Partial Public Class tblValidLPRType_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Public Columns"

    ''' <summary>
    ''' Each ColumnAttribute names these fields as Storage, so LINQ to SQL fills them directly when
    ''' it loads rows, without going through the setters or their events.
    ''' </summary>
    Private _lLRPTypeID As Integer

    Private _szLPRTypeName As String

    Private _iSequence As Short

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As String


    ''' <summary>
    ''' This is the primary key. LINQ to SQL identifies tracked rows by it and uses it to find the
    ''' row on update and delete. Changing it on an attached entity is rejected when changes are
    ''' submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLRPTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property lLRPTypeID() As Integer
        Get
            Return Me._lLRPTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lLRPTypeID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lLRPTypeID = value
                Me.SendPropertyChanged("lLRPTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is declared NOT NULL with CanBeNull False, so a row needs a name other than
    ''' Nothing before it is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLPRTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szLPRTypeName() As String
        Get
            Return Me._szLPRTypeName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal and case-sensitive. It treats Nothing against
            ' Nothing as equal, but Nothing against an empty string counts as a change.
            If (String.Equals(Me._szLPRTypeName, value) = false) Then
                Me.SendPropertyChanging
                Me._szLPRTypeName = value
                Me.SendPropertyChanged("szLPRTypeName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt, so values run from -32768 to 32767. The property is a plain Short, so an entity
    ''' that never sets it is saved with 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals is true for two Nothing values and otherwise compares the dates, so
            ' setting Nothing on a new entity raises no events.
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="NChar(10)")> _
    Public Property iConcurrencyID() As String
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._iConcurrencyID, value) = false) Then
                Me.SendPropertyChanging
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
    ''' Every instance and every property shares this one object, so PropertyChanging listeners
    ''' always receive an empty property name and cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = _
            New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

#End Region

    ''' <summary>
    ''' Protected Overridable lets a derived class change how the notification is sent. The test
    ''' skips the raise when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

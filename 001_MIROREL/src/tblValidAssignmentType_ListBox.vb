' LINQ to SQL entity that maps three columns of dbo.tblValidAssignmentType: the key, the name and
' a sort sequence. Loaded values are written straight to the private Storage fields, so loading
' raises no events. Edits go through setters that raise PropertyChanging before storing and
' PropertyChanged after, and only when the value actually differs, which lets a DataContext track
' the original values.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblValidAssignmentType")> _
Public Class tblValidAssignmentType_ListBox
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Reused for every changing event on every instance. Its empty name means handlers cannot tell
    ''' which column is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Key not generated by the database: an inserted object carries whatever the code assigned, or
    ''' 0 if nothing was set.
    ''' </summary>
    Private _lAssignmentTypeID As Integer

    Private _szAssignmentTypeName As String

    ''' <summary>
    ''' Sort order stored as SmallInt, so the Short range applies.
    ''' </summary>
    Private _iSequence As Short

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentTypeID = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_szAssignmentTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAssignmentTypeName() As String
        Get
            Return Me._szAssignmentTypeName
        End Get
        Set(ByVal value As String)
            ' Ordinal compare that accepts Nothing; a Nothing name and an empty name count as
            ' different. The column is declared VarChar(50) NOT NULL, so it needs a value before
            ' saving.
            If (String.Equals(Me._szAssignmentTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAssignmentTypeName = value
                Me.SendPropertyChanged("szAssignmentTypeName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            ' Assigning 3 when 3 is already stored raises nothing and leaves the object
            ' unmodified.
            If ((Me._iSequence = value) _
            = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable hook that runs before every real edit. It raises only when a handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Fresh args on each call, naming the property that just changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

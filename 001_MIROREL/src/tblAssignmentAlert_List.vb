' Maps each row of dbo.tblAssignmentAlerts to an object for LINQ to SQL. Each column property is
' tied to its private backing field through a Column attribute. Every setter first compares the
' old and new value. Only when the value really changes does it raise PropertyChanging before
' writing the field and PropertyChanged after. A DataContext that tracks the object uses these
' events to capture its original state and mark it as modified.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblAssignmentAlerts")> _
Public Class tblAssignmentAlert_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _lAssignmentAlertID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _szAlert As String

    Private _bytCleared As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The database generates the identity key. AutoSync.OnInsert copies the generated value back
    ''' into _lAssignmentAlertID after SubmitChanges inserts the row, so a new object holds 0 here
    ''' until then.
    ''' </summary>
    <Column(Storage:="_lAssignmentAlertID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lAssignmentAlertID() As Integer
        Get
            Return Me._lAssignmentAlertID
        End Get
        Set(value As Integer)
            If (Me._lAssignmentAlertID <> value) Then
                Me.SendPropertyChanging()
                Me._lAssignmentAlertID = value
                Me.SendPropertyChanged("lAssignmentAlertID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If (Me._lOCID <> value) Then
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
        Set(value As Integer)
            If (Me._lOLID <> value) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_sAssignmentID", DbType:="VarChar(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(value As String)
            ' String.Equals accepts Nothing on either side, so assigning Nothing over Nothing
            ' raises no events.
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Column(Storage:="_szAlert", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szAlert() As String
        Get
            Return Me._szAlert
        End Get
        Set(value As String)
            If (String.Equals(Me._szAlert, value) = False) Then
                Me.SendPropertyChanging()
                Me._szAlert = value
                Me.SendPropertyChanged("szAlert")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is a SQL bit mapped to a Boolean.
    ''' </summary>
    <Column(Storage:="_bytCleared", DbType:="Bit NOT NULL")> _
    Public Property bytCleared() As Boolean
        Get
            Return Me._bytCleared
        End Get
        Set(value As Boolean)
            If (Me._bytCleared <> value) Then
                Me.SendPropertyChanging()
                Me._bytCleared = value
                Me.SendPropertyChanged("bytCleared")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Setters call this before assigning the field, so a tracking DataContext can still read and
    ''' save the original value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the implicit delegate field Visual Basic creates for the event.
        ' It is Nothing while no handler is attached, so with no listener nothing is raised.
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, tblAssignmentAlert_List.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each call builds fresh arguments carrying the changed property's name, for example
    ''' "szAlert", so listeners can react to that one property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' One shared instance with an empty property name serves every change notification, so setters
    ''' allocate nothing for this event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class

' Maps rows of dbo.tblValidCloseReason to objects with a key, a name and a sort order for LINQ to
' SQL. Values reach the private fields only through the setters. These skip equal values and wrap
' each real change between a PropertyChanging and a PropertyChanged event.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblValidCloseReason")> _
Public Class tblValidCloseReason_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Members"

    ' A delegate used to hook up change notifications.
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Private _lCloseReasonID As Integer
    Private _szCloseReasonName As String
    Private _iSequence As Short

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' The primary key column; LINQ to SQL finds this row by it when writing changes back.
    ''' </summary>
    <Column(Storage:="_lCloseReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lCloseReasonID() As Integer
        Get
            Return Me._lCloseReasonID
        End Get
        Set(ByVal value As Integer)
            ' Setting the same Integer again returns here, so no event fires and no listener
            ' records a change.
            If (Me._lCloseReasonID <> value) Then
                Me.SendPropertyChanging()
                Me._lCloseReasonID = value
                Me.SendPropertyChanged("lCloseReasonID")
            End If
        End Set
    End Property

    <Column(Storage:="_szCloseReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=False)> _
    Public Property szCloseReasonName() As String
        Get
            Return Me._szCloseReasonName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCloseReasonName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szCloseReasonName = value
                Me.SendPropertyChanged("szCloseReasonName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt holds -32768 to 32767, and the order is stored as given; this class does not keep
    ''' sequences unique or contiguous.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If (Me._iSequence <> value) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

#End Region

#Region "Event Handlers"
    ' A delegate used to hook up change notifications.
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Built once per type and reused, so raising PropertyChanging allocates nothing, but its args
    ''' never name the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Checks the event's backing field; when no one has subscribed, no args object is created.
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class

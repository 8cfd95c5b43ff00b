' Maps rows of dbo.tblValidCloseReasonAlly to objects holding a key, a name and a sort order, for
' use with LINQ to SQL. Each setter compares the incoming value with the stored one. Only when
' they differ does it raise PropertyChanging, assign the field and then raise PropertyChanged with
' the property's name. Assigning an equal value therefore raises nothing.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblValidCloseReasonAlly")> _
Public Class tblValidCloseReasonAlly_All1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Members"

    ' A delegate used to hook up change notifications.
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Private _lCloseReasonID As Integer
    Private _szCloseReasonName As String
    Private _iSequence As Short

#End Region

#Region "Public Properties"
    <Column(Storage:="_lCloseReasonID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lCloseReasonID() As Integer
        Get
            Return Me._lCloseReasonID
        End Get
        Set(ByVal value As Integer)
            If (Me._lCloseReasonID <> value) Then
                ' Raised before the field changes, so a listener that keeps original values still
                ' sees the old one; moved after the assignment, it would capture the new value
                ' instead.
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
            ' The shared String.Equals is ordinal and case-sensitive, so renaming "Closed" to
            ' "closed" counts as a change and raises both events.
            If (String.Equals(Me._szCloseReasonName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szCloseReasonName = value
                Me.SendPropertyChanged("szCloseReasonName")
            End If
        End Set
    End Property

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
    ''' One shared args object serves every instance and every property, so a PropertyChanging
    ''' handler cannot tell from it which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class

' Maps rows of dbo.tblValidCloseReasonSelrozo for LINQ to SQL; each row adds an optional code to
' the key, name and sort order. The setters share one path through SendPropertyChanging and
' SendPropertyChanged. An unchanged value returns early, while a new one raises the changing
' event, is stored, then raises the changed event naming the property. No setter checks its input
' beyond this equality test.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Maps to dbo.tblValidCloseReasonSelrozo. The data context tracks edits through the two events
''' below rather than copying every loaded row.
''' </summary>
<Table(Name:="dbo.tblValidCloseReasonSelrozo")> _
Public Class tblValidCloseReasonSelrozo_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Members"

    ' A delegate used to hook up change notifications.
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Private _lCloseReasonSelrozoID As Integer
    Private _szCloseReasonCode As String
    Private _szCloseReasonName As String
    Private _iSequence As Short

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Marked as the primary key, so this value is what identifies the row when changes are written
    ''' back.
    ''' </summary>
    <Column(Storage:="_lCloseReasonSelrozoID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lCloseReasonSelrozoID() As Integer
        Get
            Return Me._lCloseReasonSelrozoID
        End Get
        Set(ByVal value As Integer)
            If (Me._lCloseReasonSelrozoID <> value) Then
                Me.SendPropertyChanging()
                Me._lCloseReasonSelrozoID = value
                Me.SendPropertyChanged("lCloseReasonSelrozoID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared without NOT NULL and with CanBeNull left at its default, so Nothing is a valid
    ''' value here, unlike the name below.
    ''' </summary>
    <Column(Storage:="_szCloseReasonCode", DbType:="VarChar(50)")> _
    Public Property szCloseReasonCode() As String
        Get
            Return Me._szCloseReasonCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCloseReasonCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._szCloseReasonCode = value
                Me.SendPropertyChanged("szCloseReasonCode")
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
    ''' SmallInt fits a Short, so orders range from -32768 to 32767; a value such as 40000 cannot be
    ''' stored and overflows when converted to Short.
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

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        ' With no handler attached, nothing is raised and the setter only assigns the field.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, each call builds new args carrying the exact property name, so
    ''' handlers can tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class

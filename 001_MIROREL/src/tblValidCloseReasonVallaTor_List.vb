Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' This is a narrow mapping of dbo.tblValidCloseReasonVallaTor with only id, name and order. The
''' other columns are never read or written, so inserts through this class leave them to the
''' database.
''' </summary>
<Table(Name:="dbo.tblValidCloseReasonVallaTor")> _
Public Class tblValidCloseReasonVallaTor_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Members"

    ' A delegate used to hook up change notifications.
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Private _lCloseReasonVallaTorID As Integer
    Private _szCloseReasonName As String
    Private _iSequence As Short

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' This must match the key in tblValidCloseReasonVallaTor_All. Instances of the two classes are
    ''' tracked separately, even for the same row.
    ''' </summary>
    <Column(Storage:="_lCloseReasonVallaTorID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lCloseReasonVallaTorID() As Integer
        Get
            Return Me._lCloseReasonVallaTorID
        End Get
        Set(ByVal value As Integer)
            If (Me._lCloseReasonVallaTorID <> value) Then
                Me.SendPropertyChanging()
                Me._lCloseReasonVallaTorID = value
                Me.SendPropertyChanged("lCloseReasonVallaTorID")
            End If
        End Set
    End Property

    <Column(Storage:="_szCloseReasonName", DbType:="VarChar(100) NOT NULL", CanBeNull:=False)> _
    Public Property szCloseReasonName() As String
        Get
            Return Me._szCloseReasonName
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing on either side and compares ordinally, so a
            ' change of case alone still counts.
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
            ' Comparing first means reassigning the same order raises nothing and leaves the row
            ' unmodified.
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
    ''' This is shared across instances to avoid allocating per change, so it cannot name the
    ''' property.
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

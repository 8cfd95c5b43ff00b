' Lets LINQ to SQL query and edit rows of dbo.tblValidCloseReasonCallaria through a three-member
' object. Values from the database go straight into the private fields named by each Storage.
' Assignments from code pass through setters that raise PropertyChanging before the write and
' PropertyChanged after it, which is the order a tracking DataContext needs to keep the original
' values.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Maps only the id, name and sequence of dbo.tblValidCloseReasonCallaria. The table's other columns
''' are neither loaded nor written through this type.
''' </summary>
<Table(Name:="dbo.tblValidCloseReasonCallaria")> _
Public Class tblValidCloseReasonCallaria_List
    Implements System.ComponentModel.INotifyPropertyChanging, _
               System.ComponentModel.INotifyPropertyChanged

#Region " Private Fields "
    ''' <summary>
    ''' Key of the row. Unlike the keys of tblValidCloseReason_All and tblValidCloseReasonAlly_All,
    ''' its name carries the table suffix, so code shared with those classes cannot refer to it as
    ''' lCloseReasonID.
    ''' </summary>
    Private _lCloseReasonCallariaID As Integer
    Private _szCloseReasonName As String
    Private _iSequence As Short
#End Region


#Region " Construction / Destruction "
    Public Sub New()
    End Sub
#End Region


#Region " Public Properties "
    <Column(Storage:="_lCloseReasonCallariaID",
            DbType:="Int NOT NULL",
            IsPrimaryKey:=True)> _
    Public Property lCloseReasonCallariaID() As Integer
        Get
            Return Me._lCloseReasonCallariaID
        End Get
        Set(value As Integer)
            If Me._lCloseReasonCallariaID <> value Then
                Me.SendPropertyChanging()
                Me._lCloseReasonCallariaID = value
                Me.SendPropertyChanged("lCloseReasonCallariaID")
            End If
        End Set
    End Property

    <Column(Storage:="_szCloseReasonName",
            DbType:="VarChar(100) NOT NULL",
            CanBeNull:=False)> _
    Public Property szCloseReasonName() As String
        Get
            Return Me._szCloseReasonName
        End Get
        Set(value As String)
            If Not String.Equals(Me._szCloseReasonName, value) Then
                Me.SendPropertyChanging()
                Me._szCloseReasonName = value
                Me.SendPropertyChanged("szCloseReasonName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' With only three columns mapped, the default update check compares just the key, name and
    ''' sequence. Changes made by others to unmapped columns therefore neither block a save through
    ''' this class nor get overwritten by it.
    ''' </summary>
    <Column(Storage:="_iSequence",
            DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(value As Short)
            If Me._iSequence <> value Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

#End Region


#Region " Implemantation of INotifyPropertyChanging "
    Public Event PropertyChanging As _
        System.ComponentModel.PropertyChangingEventHandler _
        Implements _
        System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Shared emptyChangingEventArgs As New _
        System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Protected Overridable so a derived class can add its own work. It sends the shared
    ''' empty-name args, not the name of the property being set.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region


#Region " Implementation of INotifyPropertyChanged "
    Public Event PropertyChanged As _
        System.ComponentModel.PropertyChangedEventHandler _
        Implements _
        System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanged( _
        ByVal propertyName As String)
        ' Skips building event args when no handler is attached to PropertyChanged.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, _
                        New System.ComponentModel. _
                            PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region


End Class

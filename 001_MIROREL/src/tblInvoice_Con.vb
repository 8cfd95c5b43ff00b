' Maps rows of dbo.tblInvoice to objects for LINQ to SQL, exposing the invoice key, assignment key
' and nullable approval byte. Each property setter compares the new value with the stored one and
' does nothing if they are equal. When the value differs, the setter raises PropertyChanging
' before writing the field and PropertyChanged with the property name afterwards, so a change
' tracker can record original values before they are overwritten.
Imports System
Imports System.Data
Imports System.Data.SqlClient

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
''' <summary>
''' sInvoiceID is the primary key, and both ID columns are fixed Char(36) fields that cannot be
''' null.
''' </summary>
<Table(Name:="dbo.tblInvoice")> _
Public Class tblInvoice_Con
    Implements INotifyPropertyChanging, INotifyPropertyChanged
#Region "PROPERTY DECLARATIONS"
    ' Property declarations

    Private _sInvoiceID As String

    Private _sAssignmentID As String

    Private _bytApproved As System.Nullable(Of Byte)


#End Region

#Region "BASE TABLE PROPERTY MAPPINGS"
    ' Base table mappings

    <Column(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sInvoiceID() As String
        Get
            Return Me._sInvoiceID
        End Get
        Set(ByVal Value As String)
            ' Shared String.Equals handles Nothing on either side, so setting Nothing over Nothing
            ' raises no events.
            If (String.Equals(Me._sInvoiceID, Value) = False) Then
                Me.SendPropertyChanging()
                Me._sInvoiceID = Value
                Me.SendPropertyChanged("sInvoiceID")
            End If
        End Set
    End Property

    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal Value As String)
            If (String.Equals(Me._sAssignmentID, Value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = Value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Column(Storage:="_bytApproved", DbType:="TinyInt")> _
    Public Property bytApproved() As System.Nullable(Of Byte)
        Get
            Return Me._bytApproved
        End Get
        Set(ByVal Value As System.Nullable(Of Byte))
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any byte, so changing Nothing to 0 raises both events.
            If (Me._bytApproved.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._bytApproved = Value
                Me.SendPropertyChanged("bytApproved")
            End If
        End Set
    End Property

#End Region

#Region "Foreign Key Table Properties"




#End Region

#Region "One To One Properties"


#End Region

#Region "One To Many Properties"

#End Region

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' One shared args instance serves every change, because the changing notification here carries
    ''' an empty property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        ' The events are raised only when there are subscribers; setters on an untracked object
        ' just assign the field.
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

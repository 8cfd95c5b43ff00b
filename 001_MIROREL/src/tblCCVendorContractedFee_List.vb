' Maps a subset of dbo.tblCCVendorContractedFee: the key, the fee and seven of the NOT NULL
' identifier columns, as a lighter LINQ to SQL entity. Queries through it read only these nine
' columns, and inserts or updates through it touch only them. Each property setter follows the
' same pattern as the full mapping: on a real change it raises PropertyChanging with shared empty
' args, assigns the field, then raises PropertyChanged with the property name.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

''' <summary>
''' Mapped to the same table as tblCCVendorContractedFee_All but with its own independent instances.
''' Edits made through one class appear in the other only after the row is reloaded.
''' </summary>
<Table(Name:="dbo.tblCCVendorContractedFee")> _
Public Class tblCCVendorContractedFee_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Variables"
    ''' <summary>
    ''' The eight Integer fields start at 0, so an insert made from a new instance writes 0 to any
    ''' of them left unset.
    ''' </summary>
    Private _lCCVendorContractedFeeID As Integer
    Private _lInvoiceServiceTypeID As Integer
    Private _cFee As System.Nullable(Of Decimal)
    Private _lClientID As Integer
    Private _lClientLocationID As Integer
    Private _lVendorCompanyID As Integer
    Private _lVendorLocationID As Integer
    Private _lAssignmentStatusID As Integer
    Private _lAssignmentTypeID As Integer

    ''' <summary>
    ''' Shared empty-named args, so a changing notification never says which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#End Region

    Public Sub New()
        MyBase.New()

    End Sub

#Region ""
    ''' <summary>
    ''' The primary key gives DataContext its identity for this type and the row to target on update
    ''' or delete. It is not marked database-generated.
    ''' </summary>
    <Column(Storage:="_lCCVendorContractedFeeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lCCVendorContractedFeeID() As Integer
        Get
            Return Me._lCCVendorContractedFeeID
        End Get
        Set(ByVal value As Integer)
            ' Integer comparison: assigning the stored value again raises nothing.
            If ((Me._lCCVendorContractedFeeID = value) = False) Then
                Me.SendPropertyChanging
                Me._lCCVendorContractedFeeID = value
                Me.SendPropertyChanged("lCCVendorContractedFeeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int NOT NULL")>  _
    Public Property lInvoiceServiceTypeID() As Integer
        Get
            Return Me._lInvoiceServiceTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lInvoiceServiceTypeID = value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceServiceTypeID = value
                Me.SendPropertyChanged("lInvoiceServiceTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_cFee", DbType:="Money")>  _
    Public Property cFee() As System.Nullable(Of Decimal)
        Get
            Return Me._cFee
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Decimal equality: Nothing equals Nothing, and 5.0 equals 5.00, so a change
            ' of scale alone raises nothing.
            If (Me._cFee.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cFee = value
                Me.SendPropertyChanged("cFee")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientID", DbType:="Int NOT NULL")>  _
    Public Property lClientID() As Integer
        Get
            Return Me._lClientID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientID = value) = false) Then
                Me.SendPropertyChanging
                Me._lClientID = value
                Me.SendPropertyChanged("lClientID")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientLocationID = value) = false) Then
                Me.SendPropertyChanging
                Me._lClientLocationID = value
                Me.SendPropertyChanged("lClientLocationID")
            End If
        End Set
    End Property

    <Column(Storage:="_lVendorCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lVendorCompanyID() As Integer
        Get
            Return Me._lVendorCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lVendorCompanyID = value) = false) Then
                Me.SendPropertyChanging
                Me._lVendorCompanyID = value
                Me.SendPropertyChanged("lVendorCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lVendorLocationID", DbType:="Int NOT NULL")>  _
    Public Property lVendorLocationID() As Integer
        Get
            Return Me._lVendorLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lVendorLocationID = value) = false) Then
                Me.SendPropertyChanging
                Me._lVendorLocationID = value
                Me.SendPropertyChanged("lVendorLocationID")
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentStatusID() As Integer
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentStatusID = value) = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentStatusID = value
                Me.SendPropertyChanged("lAssignmentStatusID")
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>  _
    Public Property lAssignmentTypeID() As Integer
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentTypeID = value) = false) Then
                Me.SendPropertyChanging
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

#End Region

#Region "Change Property"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before it assigns, so a tracker still sees the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the assignment with the property name, so bound views re-read the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class

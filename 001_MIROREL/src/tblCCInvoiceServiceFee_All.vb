' Maps one row of dbo.tblCCInvoiceServiceFee to an object for LINQ to SQL, with the key generated
' by the database. Column attributes point the framework at the private fields, while program code
' uses the setters. A setter raises PropertyChanging before assigning and PropertyChanged after,
' and only when the value really differs. The shared changing args and the two Send methods at the
' end carry every notification, so a DataContext can track edits and bound views can refresh.
Option Strict On
Option Explicit On
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.tblCCInvoiceServiceFee")> _
Public Class tblCCInvoiceServiceFee_All

#Region "Field/Property Definitions"
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' This instance is reused by every changing notification from every instance; the property
    ''' name is carried only on PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' The field stays 0 on a new object until the row is inserted and the generated key is read
    ''' back.
    ''' </summary>
    Private _lCCInvoiceServiceFeeID As Integer
    Private _lOCID As Integer
    Private _lORID As Integer?
    Private _lOLID As Integer
    Private _lInvoiceServiceTypeID As Integer?
    Private _lServiceUnitID As Integer?
    Private _lServiceFreeQty As Int16?
    Private _cServiceFee As Decimal?
    Private _dtEffectiveDate As DateTime?
    Private _dtLastSyncDate As DateTime?
    Private _szInsertID As String
    Private _dtInsertDate As DateTime?
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As DateTime?
    Private _iConcurrencyID As Int16?
    Private _szNote As String

    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the identity value is left out of the insert.
    ''' After SubmitChanges, LINQ to SQL writes the new key into _lCCInvoiceServiceFeeID through
    ''' Storage, bypassing this setter, so no change events fire for it. A value set here before
    ''' insert does not become the key.
    ''' </summary>
    <Column(Storage:="_lCCInvoiceServiceFeeID", DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, AutoSync:=AutoSync.OnInsert)> _
    Public Property lCCInvoiceServiceFeeID() As Integer
        Get
            Return _lCCInvoiceServiceFeeID
        End Get
        Set(ByVal value As Integer)
            ' This is the identity key, so changing it on an object that is already tracked is
            ' refused when changes are submitted.
            If (_lCCInvoiceServiceFeeID <> value) Then
                SendPropertyChanging()
                _lCCInvoiceServiceFeeID = value
                SendPropertyChanged("lCCInvoiceServiceFeeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return _lOCID
        End Get
        Set(ByVal value As Integer)
            If (_lOCID <> value) Then
                SendPropertyChanging()
                _lOCID = value
                SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Integer?
        Get
            Return _lORID
        End Get
        Set(ByVal value As Integer?)
            ' Nullable Equals counts Nothing as equal only to Nothing, so clearing a set value, or
            ' setting one over Nothing, raises both events.
            If (_lORID.Equals(value) = False) Then
                SendPropertyChanging()
                _lORID = value
                SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return _lOLID
        End Get
        Set(ByVal value As Integer)
            If (_lOLID <> value) Then
                SendPropertyChanging()
                _lOLID = value
                SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int")> _
    Public Property lInvoiceServiceTypeID() As Integer?
        Get
            Return _lInvoiceServiceTypeID
        End Get
        Set(ByVal value As Integer?)
            If (_lInvoiceServiceTypeID.Equals(value) = False) Then
                SendPropertyChanging()
                _lInvoiceServiceTypeID = value
                SendPropertyChanged("lInvoiceServiceTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lServiceUnitID", DbType:="Int")> _
    Public Property lServiceUnitID() As Integer?
        Get
            Return _lServiceUnitID
        End Get
        Set(ByVal value As Integer?)
            If (_lServiceUnitID.Equals(value) = False) Then
                SendPropertyChanging()
                _lServiceUnitID = value
                SendPropertyChanged("lServiceUnitID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int16? matches SmallInt and holds Nothing or -32768 to 32767. Option Strict forces an
    ''' explicit conversion from Integer, and that conversion throws OverflowException for a value
    ''' such as 40000.
    ''' </summary>
    <Column(Storage:="_lServiceFreeQty", DbType:="SmallInt")> _
    Public Property lServiceFreeQty() As Int16?
        Get
            Return _lServiceFreeQty
        End Get
        Set(ByVal value As Int16?)
            If (_lServiceFreeQty.Equals(value) = False) Then
                SendPropertyChanging()
                _lServiceFreeQty = value
                SendPropertyChanged("lServiceFreeQty")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money keeps four decimal places, so finer fractions are rounded by the database.
    ''' </summary>
    <Column(Storage:="_cServiceFee", DbType:="Money")> _
    Public Property cServiceFee() As Decimal?
        Get
            Return _cServiceFee
        End Get
        Set(ByVal value As Decimal?)
            ' Decimal equality ignores trailing zeros, so setting 1.5 over a stored 1.50 is not a
            ' change and raises no events, while Nothing against 0 is a change.
            If (_cServiceFee.Equals(value) = False) Then
                SendPropertyChanging()
                _cServiceFee = value
                SendPropertyChanged("cServiceFee")
            End If
        End Set
    End Property

    <Column(Storage:="_dtEffectiveDate", DbType:="DateTime")> _
    Public Property dtEffectiveDate() As DateTime?
        Get
            Return _dtEffectiveDate
        End Get
        Set(ByVal value As DateTime?)
            ' Clearing a set effective date to Nothing counts as a change, because Nothing equals
            ' only Nothing.
            If (_dtEffectiveDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtEffectiveDate = value
                SendPropertyChanged("dtEffectiveDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As DateTime?
        Get
            Return _dtLastSyncDate
        End Get
        Set(ByVal value As DateTime?)
            If (_dtLastSyncDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastSyncDate = value
                SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return _szInsertID
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_szInsertID, value)) Then
                Me.SendPropertyChanging()
                _szInsertID = value
                SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As DateTime?
        Get
            Return _dtInsertDate
        End Get
        Set(ByVal value As DateTime?)
            If (_dtInsertDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtInsertDate = value
                SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return _szLastUpdateID
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_szLastUpdateID, value)) Then
                Me.SendPropertyChanging()
                _szLastUpdateID = value
                SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As DateTime?
        Get
            Return _dtLastUpdateDate
        End Get
        Set(ByVal value As DateTime?)
            If (_dtLastUpdateDate.Equals(value) = False) Then
                SendPropertyChanging()
                _dtLastUpdateDate = value
                SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Int16?
        Get
            Return _iConcurrencyID
        End Get
        Set(ByVal value As Int16?)
            If (_iConcurrencyID.Equals(value) = False) Then
                SendPropertyChanging()
                _iConcurrencyID = value
                SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(500) limits what the database stores; the setter itself accepts a string of any
    ''' length.
    ''' </summary>
    <Column(Storage:="_szNote", DbType:="VarChar(500)")> _
    Public Property szNote() As String
        Get
            Return _szNote
        End Get
        Set(ByVal value As String)
            If Not (String.Equals(_szNote, value)) Then
                Me.SendPropertyChanging()
                _szNote = value
                SendPropertyChanged("szNote")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Nothing is raised when no handler is attached; because the method is Overridable, a subclass
    ''' can observe the notification from every setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The args object is built only after the handler check, so an unwatched object allocates
    ''' nothing per change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class

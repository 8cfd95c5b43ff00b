' Maps a narrower set of the invoice line item table's columns as a LINQ to SQL entity, using the
' same setter pattern as tblInvoiceLineItem_All: compare, raise PropertyChanging, assign, then
' raise PropertyChanged with the property name. Queries through this class read only the columns
' declared here, so columns such as szServiceUnit and the insert and update dates are neither
' loaded nor written. A row loaded through both classes becomes two unrelated objects, and edits
' made through one are not seen by the other.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

''' <summary>
''' Same table name and primary key as tblInvoiceLineItem_All. Column attributes are not shared
''' between the two classes, so a change to a column's mapping in one leaves the other as it was.
''' </summary>
<Table(Name:="dbo.tblInvoiceLineItem")>
Public Class tblInvoiceLineItem_Grid
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared by all instances of this class only, since tblInvoiceLineItem_All holds its own copy.
    ''' The empty name tells listeners only that something on the sender is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Only these fields are filled when a row is read through this class; every other column of
    ''' the row is absent from the object.
    ''' </summary>
    Private _sInvoiceLineItemID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sInvoiceID As String

    Private _szInvoiceServiceTypeName As String

    Private _iServiceQty As System.Nullable(Of Short)

    Private _cServiceFee As Decimal

    Private _cServiceTotal As Decimal

    Private _szServiceParagraph As String

    Private _cAdjustedServiceFee As System.Nullable(Of Decimal)

    Private _szAuthorizedID As String

    Private _dtAuthorizedDate As System.Nullable(Of Date)

    Private _iServiceFreeQty As System.Nullable(Of Short)

    ''' <summary>
    ''' Fields start at type defaults, so cServiceFee and cServiceTotal are 0 and the strings are
    ''' Nothing until assigned or loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' This is the same primary key as the fuller mapping, so both classes identify a row by the
    ''' same value. LINQ to SQL does not allow the key to change once the object is tracked.
    ''' </summary>
    <Column(Storage:="_sInvoiceLineItemID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
    Public Property sInvoiceLineItemID As String
        Get
            Return Me._sInvoiceLineItemID
        End Get
        Set
            ' The null-safe ordinal compare means a change of letter case alone, such as "ab" to
            ' "AB", raises both events.
            If (String.Equals(Me._sInvoiceLineItemID, value) = false) Then
                ' Raised before the field changes so a change tracker can still read the old
                ' value.
                Me.SendPropertyChanging()
                Me._sInvoiceLineItemID = value
                Me.SendPropertyChanged("sInvoiceLineItemID")
            End If

        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value) = false) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If

        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value) = false) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If

        End Set
    End Property

    <Column(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
    Public Property sInvoiceID As String
        Get
            Return Me._sInvoiceID
        End Get
        Set
            If (String.Equals(Me._sInvoiceID, value) = false) Then
                Me.SendPropertyChanging()
                Me._sInvoiceID = value
                Me.SendPropertyChanged("sInvoiceID")
            End If

        End Set
    End Property

    <Column(Storage:="_szInvoiceServiceTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>
    Public Property szInvoiceServiceTypeName As String
        Get
            Return Me._szInvoiceServiceTypeName
        End Get
        Set
            If (String.Equals(Me._szInvoiceServiceTypeName, value) = false) Then
                Me.SendPropertyChanging()
                Me._szInvoiceServiceTypeName = value
                Me.SendPropertyChanged("szInvoiceServiceTypeName")
            End If

        End Set
    End Property

    <Column(Storage:="_iServiceQty", DbType:="SmallInt")>
    Public Property iServiceQty As System.Nullable(Of Short)
        Get
            Return Me._iServiceQty
        End Get
        Set
            ' An empty value differs from any number, so Nothing to 0 raises both events, while
            ' Nothing to Nothing raises none.
            If (Me._iServiceQty.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._iServiceQty = value
                Me.SendPropertyChanged("iServiceQty")
            End If

        End Set
    End Property

    <Column(Storage:="_cServiceFee", DbType:="Money NOT NULL")>
    Public Property cServiceFee As Decimal
        Get
            Return Me._cServiceFee
        End Get
        Set
            ' Decimal equality ignores scale, so 5.0 replaced by 5.00 raises no events and the
            ' field keeps 5.0.
            If ((Me._cServiceFee = value) = false) Then
                Me.SendPropertyChanging()
                Me._cServiceFee = value
                Me.SendPropertyChanged("cServiceFee")
            End If

        End Set
    End Property

    <Column(Storage:="_cServiceTotal", DbType:="Money NOT NULL")>
    Public Property cServiceTotal As Decimal
        Get
            Return Me._cServiceTotal
        End Get
        Set
            ' Stored as assigned. This class never derives the total from the fee or quantity
            ' fields.
            If ((Me._cServiceTotal = value) = false) Then
                Me.SendPropertyChanging()
                Me._cServiceTotal = value
                Me.SendPropertyChanged("cServiceTotal")
            End If

        End Set
    End Property

    <Column(Storage:="_szServiceParagraph", DbType:="VarChar(1024)")>
    Public Property szServiceParagraph As String
        Get
            Return Me._szServiceParagraph
        End Get
        Set
            If (String.Equals(Me._szServiceParagraph, value) = false) Then
                Me.SendPropertyChanging()
                Me._szServiceParagraph = value
                Me.SendPropertyChanged("szServiceParagraph")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Nullable, unlike cServiceFee, so Nothing here stands for a NULL column.
    ''' </summary>
    <Column(Storage:="_cAdjustedServiceFee", DbType:="Money")>
    Public Property cAdjustedServiceFee As System.Nullable(Of Decimal)
        Get
            Return Me._cAdjustedServiceFee
        End Get
        Set
            If (Me._cAdjustedServiceFee.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._cAdjustedServiceFee = value
                Me.SendPropertyChanged("cAdjustedServiceFee")
            End If

        End Set
    End Property

    <Column(Storage:="_szAuthorizedID", DbType:="VarChar(50)")>
    Public Property szAuthorizedID As String
        Get
            Return Me._szAuthorizedID
        End Get
        Set
            If (String.Equals(Me._szAuthorizedID, value) = false) Then
                Me.SendPropertyChanging()
                Me._szAuthorizedID = value
                Me.SendPropertyChanged("szAuthorizedID")
            End If

        End Set
    End Property

    <Column(Storage:="_dtAuthorizedDate", DbType:="DateTime")>
    Public Property dtAuthorizedDate As System.Nullable(Of Date)
        Get
            Return Me._dtAuthorizedDate
        End Get
        Set
            If (Me._dtAuthorizedDate.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._dtAuthorizedDate = value
                Me.SendPropertyChanged("dtAuthorizedDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Columns are matched by Storage name, not field order, so declaring this property last has no
    ''' effect on which column it reads.
    ''' </summary>
    <Column(Storage:="_iServiceFreeQty", DbType:="SmallInt")>
    Public Property iServiceFreeQty As System.Nullable(Of Short)
        Get
            Return Me._iServiceFreeQty
        End Get
        Set
            If (Me._iServiceFreeQty.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._iServiceFreeQty = value
                Me.SendPropertyChanged("iServiceFreeQty")
            End If

        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL's change tracker listens here to copy original values before the first edit of a
    ''' tracked object.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Carries the public property's name, so listeners can refresh a single field.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so every setter can be extended at once. An override must still raise the event,
    ''' or edits go unseen by the tracker.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Skips creating an argument object when no handler is attached to PropertyChanged.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

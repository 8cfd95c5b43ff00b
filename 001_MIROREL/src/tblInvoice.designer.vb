Option Strict On
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblInvoice")>  _
Public Class tblInvoice_Load
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private _sInvoiceID As String
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _cInvoiceAmount As System.Nullable(Of Decimal)
	
	Private _lInvoiceToClientCompanyID As System.Nullable(Of Integer)
	
	Private _lInvoiceToClientLocationID As System.Nullable(Of Integer)
	
	Private _lInvoiceFromCompanyID As System.Nullable(Of Integer)
	
	Private _lInvoiceFromLocationID As System.Nullable(Of Integer)
	
	Private _szInvoiceParagraph As String
	
	Private _sziRepoStatusNote As String
	
	Private _szOtherReferenceNumber As String
	
	Private _sAssignmentID As String
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Public Sub New()
        MyBase.New
    End Sub

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sInvoiceID() As String
		Get
			Return Me._sInvoiceID
		End Get
		Set
            If (String.Equals(Me._sInvoiceID, value) = false) Then
                Me.SendPropertyChanging
                Me._sInvoiceID = value
                Me.SendPropertyChanged("sInvoiceID")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cInvoiceAmount", DbType:="Money")>  _
	Public Property cInvoiceAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._cInvoiceAmount
		End Get
		Set
            If (Me._cInvoiceAmount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cInvoiceAmount = value
                Me.SendPropertyChanged("cInvoiceAmount")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceToClientCompanyID", DbType:="Int")>  _
	Public Property lInvoiceToClientCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lInvoiceToClientCompanyID
		End Get
		Set
            If (Me._lInvoiceToClientCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceToClientCompanyID = value
                Me.SendPropertyChanged("lInvoiceToClientCompanyID")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceToClientLocationID", DbType:="Int")>  _
	Public Property lInvoiceToClientLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lInvoiceToClientLocationID
		End Get
		Set
            If (Me._lInvoiceToClientLocationID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceToClientLocationID = value
                Me.SendPropertyChanged("lInvoiceToClientLocationID")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceFromCompanyID", DbType:="Int")>  _
	Public Property lInvoiceFromCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lInvoiceFromCompanyID
		End Get
		Set
            If (Me._lInvoiceFromCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceFromCompanyID = value
                Me.SendPropertyChanged("lInvoiceFromCompanyID")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceFromLocationID", DbType:="Int")>  _
	Public Property lInvoiceFromLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lInvoiceFromLocationID
		End Get
		Set
            If (Me._lInvoiceFromLocationID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceFromLocationID = value
                Me.SendPropertyChanged("lInvoiceFromLocationID")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceParagraph", DbType:="VarChar(1024)")>  _
	Public Property szInvoiceParagraph() As String
		Get
			Return Me._szInvoiceParagraph
		End Get
		Set
            If (String.Equals(Me._szInvoiceParagraph, value) = false) Then
                Me.SendPropertyChanging
                Me._szInvoiceParagraph = value
                Me.SendPropertyChanged("szInvoiceParagraph")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sziRepoStatusNote", DbType:="VarChar(1024)")>  _
	Public Property sziRepoStatusNote() As String
		Get
			Return Me._sziRepoStatusNote
		End Get
		Set
            If (String.Equals(Me._sziRepoStatusNote, value) = false) Then
                Me.SendPropertyChanging
                Me._sziRepoStatusNote = value
                Me.SendPropertyChanged("sziRepoStatusNote")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherReferenceNumber", DbType:="VarChar(50)")>  _
	Public Property szOtherReferenceNumber() As String
		Get
			Return Me._szOtherReferenceNumber
		End Get
		Set
            If (String.Equals(Me._szOtherReferenceNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szOtherReferenceNumber = value
                Me.SendPropertyChanged("szOtherReferenceNumber")
            End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
		End Set
	End Property

	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblInvoice")>
Public Class tblInvoice_Load_2
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    Private _sInvoiceID As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _sAssignmentID As String

    Private _cInvoiceAmount As System.Nullable(Of Decimal)

    Private _lInvoiceToClientCompanyID As System.Nullable(Of Integer)

    Private _lInvoiceToClientLocationID As System.Nullable(Of Integer)

    Private _lInvoiceFromCompanyID As System.Nullable(Of Integer)

    Private _lInvoiceFromLocationID As System.Nullable(Of Integer)

    Private _szInvoiceParagraph As String

	Private _iConcurrencyID As System.Nullable(Of Short)

    Private _sziRepoStatusNote As String

    Private _szOtherReferenceNumber As String

    Private _szInvoiceNumber As String

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sInvoiceID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>
    Public Property sInvoiceID() As String
        Get
            Return Me._sInvoiceID
        End Get
        Set
            If (String.Equals(Me._sInvoiceID, value) = false) Then
                Me.SendPropertyChanging
                Me._sInvoiceID = value
                Me.SendPropertyChanged("sInvoiceID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cInvoiceAmount", DbType:="Money")>
    Public Property cInvoiceAmount() As System.Nullable(Of Decimal)
        Get
            Return Me._cInvoiceAmount
        End Get
        Set
            If (Me._cInvoiceAmount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cInvoiceAmount = value
                Me.SendPropertyChanged("cInvoiceAmount")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceToClientCompanyID", DbType:="Int")>
    Public Property lInvoiceToClientCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceToClientCompanyID
        End Get
        Set
            If (Me._lInvoiceToClientCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceToClientCompanyID = value
                Me.SendPropertyChanged("lInvoiceToClientCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceToClientLocationID", DbType:="Int")>
    Public Property lInvoiceToClientLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceToClientLocationID
        End Get
        Set
            If (Me._lInvoiceToClientLocationID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceToClientLocationID = value
                Me.SendPropertyChanged("lInvoiceToClientLocationID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceFromCompanyID", DbType:="Int")>
    Public Property lInvoiceFromCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceFromCompanyID
        End Get
        Set
            If (Me._lInvoiceFromCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceFromCompanyID = value
                Me.SendPropertyChanged("lInvoiceFromCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInvoiceFromLocationID", DbType:="Int")>
    Public Property lInvoiceFromLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lInvoiceFromLocationID
        End Get
        Set
            If (Me._lInvoiceFromLocationID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lInvoiceFromLocationID = value
                Me.SendPropertyChanged("lInvoiceFromLocationID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceParagraph", DbType:="VarChar(1024)")>
    Public Property szInvoiceParagraph() As String
        Get
            Return Me._szInvoiceParagraph
        End Get
        Set
            If (String.Equals(Me._szInvoiceParagraph, value) = false) Then
                Me.SendPropertyChanging
                Me._szInvoiceParagraph = value
                Me.SendPropertyChanged("szInvoiceParagraph")
            End If
        End Set
    End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
	Public Property iConcurrencyID() As System.Nullable(Of Short)
		Get
			Return Me._iConcurrencyID
		End Get
		Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
		End Set
	End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sziRepoStatusNote", DbType:="VarChar(1024)")>
    Public Property sziRepoStatusNote() As String
        Get
            Return Me._sziRepoStatusNote
        End Get
        Set
            If (String.Equals(Me._sziRepoStatusNote, value) = false) Then
                Me.SendPropertyChanging
                Me._sziRepoStatusNote = value
                Me.SendPropertyChanged("sziRepoStatusNote")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOtherReferenceNumber", DbType:="VarChar(50)")>
    Public Property szOtherReferenceNumber() As String
        Get
            Return Me._szOtherReferenceNumber
        End Get
        Set
            If (String.Equals(Me._szOtherReferenceNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szOtherReferenceNumber = value
                Me.SendPropertyChanged("szOtherReferenceNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInvoiceNumber", DbType:="VarChar(50)")>
    Public Property szInvoiceNumber() As String
        Get
            Return Me._szInvoiceNumber
        End Get
        Set
            If (String.Equals(Me._szInvoiceNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._szInvoiceNumber = value
                Me.SendPropertyChanged("szInvoiceNumber")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
	
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class InvoiceHistory_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
	
	Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblInvoiceHistory_Alls() As System.Data.Linq.Table(Of tblInvoiceHistory_All)
		Get
			Return Me.GetTable(Of tblInvoiceHistory_All)
		End Get
	End Property
End Class

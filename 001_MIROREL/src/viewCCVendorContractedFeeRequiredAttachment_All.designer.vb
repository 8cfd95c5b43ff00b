Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.viewCCVendorContractedFeeRequiredAttachment")>  _
Public Class viewCCVendorContractedFeeRequiredAttachment_All
	
	Private _lClientID As Integer
	
	Private _lClientRegionID As System.Nullable(Of Integer)
	
	Private _lClientLocationID As Integer
	
	Private _lVendorCompanyID As Integer
	
	Private _lVendorLocationID As Integer
	
	Private _lAssignmentTypeID As Integer
	
	Private _lAssignmentStatusID As Integer
	
	Private _lInvoiceServiceTypeID As Integer
	
	Private _lCCVendorContractedFeeID As Integer
	
	Private _lAttachmentTypeID As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Column(Storage:="_lClientID", DbType:="Int NOT NULL")>  _
	Public Property lClientID() As Integer
		Get
			Return Me._lClientID
		End Get
		Set
			If ((Me._lClientID = value)  _
						= false) Then
				Me._lClientID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lClientRegionID", DbType:="Int")>  _
	Public Property lClientRegionID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientRegionID
		End Get
		Set
			If (Me._lClientRegionID.Equals(value) = false) Then
				Me._lClientRegionID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL")>  _
	Public Property lClientLocationID() As Integer
		Get
			Return Me._lClientLocationID
		End Get
		Set
			If ((Me._lClientLocationID = value)  _
						= false) Then
				Me._lClientLocationID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lVendorCompanyID", DbType:="Int NOT NULL")>  _
	Public Property lVendorCompanyID() As Integer
		Get
			Return Me._lVendorCompanyID
		End Get
		Set
			If ((Me._lVendorCompanyID = value)  _
						= false) Then
				Me._lVendorCompanyID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lVendorLocationID", DbType:="Int NOT NULL")>  _
	Public Property lVendorLocationID() As Integer
		Get
			Return Me._lVendorLocationID
		End Get
		Set
			If ((Me._lVendorLocationID = value)  _
						= false) Then
				Me._lVendorLocationID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lAssignmentTypeID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentTypeID() As Integer
		Get
			Return Me._lAssignmentTypeID
		End Get
		Set
			If ((Me._lAssignmentTypeID = value)  _
						= false) Then
				Me._lAssignmentTypeID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL")>  _
	Public Property lAssignmentStatusID() As Integer
		Get
			Return Me._lAssignmentStatusID
		End Get
		Set
			If ((Me._lAssignmentStatusID = value)  _
						= false) Then
				Me._lAssignmentStatusID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int NOT NULL")>  _
	Public Property lInvoiceServiceTypeID() As Integer
		Get
			Return Me._lInvoiceServiceTypeID
		End Get
		Set
			If ((Me._lInvoiceServiceTypeID = value)  _
						= false) Then
				Me._lInvoiceServiceTypeID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lCCVendorContractedFeeID", DbType:="Int NOT NULL")>  _
	Public Property lCCVendorContractedFeeID() As Integer
		Get
			Return Me._lCCVendorContractedFeeID
		End Get
		Set
			If ((Me._lCCVendorContractedFeeID = value)  _
						= false) Then
				Me._lCCVendorContractedFeeID = value
			End If
		End Set
	End Property
	
	<Column(Storage:="_lAttachmentTypeID", DbType:="Int NOT NULL")>  _
	Public Property lAttachmentTypeID() As Integer
		Get
			Return Me._lAttachmentTypeID
		End Get
		Set
			If ((Me._lAttachmentTypeID = value)  _
						= false) Then
				Me._lAttachmentTypeID = value
			End If
		End Set
	End Property
End Class

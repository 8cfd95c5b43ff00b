' Maps rows of the SQL Server view dbo.viewInvoiceServiceFeeAllCompanies for LINQ to SQL, one
' object per row across fourteen columns; the class name is singular while the Table name is
' plural, and queries use the Table name. The four NOT NULL ID columns use plain Integer, and
' every other column is nullable. No IsPrimaryKey is set, so the DataContext keeps no identity map
' and submits nothing for this type. Loading writes the Storage fields directly, and the setters
' store a value just when it differs from the current one.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.viewInvoiceServiceFeeAllCompanies")> _
Public Class viewInvoiceServiceFeeAllCompany_All
    Private _szInvoiceServiceTypeName As String

    ''' <summary>
    ''' Nullable SmallInt; an OrderBy on iSequence is translated to SQL ORDER BY, where SQL Server
    ''' sorts NULL first in ascending order.
    ''' </summary>
    Private _iSequence? As Short

    Private _szServiceUnitName As String

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _lClientCompanyID As Integer

    Private _lClientLocationID As Integer

    Private _lInvoiceServiceTypeID? As Integer

    Private _lServiceUnitID? As Integer

    ''' <summary>
    ''' Despite its prefix this is a SmallInt held as Short?, range -32768 to 32767, and Nothing
    ''' when the column is NULL.
    ''' </summary>
    Private _lServiceFreeQty? As Short

    ''' <summary>
    ''' Nullable here, unlike the NOT NULL cServiceFee in viewInvoiceItemsCC_All, so readers must
    ''' handle Nothing; GetValueOrDefault turns it into 0.
    ''' </summary>
    Private _cServiceFee? As Decimal

    ''' <summary>
    ''' In a LINQ to SQL filter such as dtEffectiveDate &lt;= someDate, a NULL compares as unknown
    ''' in SQL, so rows with no effective date are excluded rather than matched.
    ''' </summary>
    Private _dtEffectiveDate? As Date

    Private _lInvoiceServiceFeeID? As Integer

    ''' <summary>
    ''' VarChar(4096), nullable and non-Unicode; notes hold at most 4096 characters.
    ''' </summary>
    Private _szNote As String

    Public Sub New()
    End Sub

    <Column(Storage:="_szInvoiceServiceTypeName", DbType:="VarChar(50)")> _
    Public Property szInvoiceServiceTypeName() As String
        Get
            Return Me._szInvoiceServiceTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInvoiceServiceTypeName, value) = False) Then
                Me._szInvoiceServiceTypeName = value
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt")> _
    Public Property iSequence() As Short?
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short?)
            If (Me._iSequence.Equals(value) = False) Then
                Me._iSequence = value
            End If
        End Set
    End Property

    <Column(Storage:="_szServiceUnitName", DbType:="VarChar(50)")> _
    Public Property szServiceUnitName() As String
        Get
            Return Me._szServiceUnitName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szServiceUnitName, value) = False) Then
                Me._szServiceUnitName = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lClientCompanyID", DbType:="Int NOT NULL")> _
    Public Property lClientCompanyID() As Integer
        Get
            Return Me._lClientCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientCompanyID = value) = False) Then
                Me._lClientCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lClientLocationID", DbType:="Int NOT NULL")> _
    Public Property lClientLocationID() As Integer
        Get
            Return Me._lClientLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lClientLocationID = value) = False) Then
                Me._lClientLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceServiceTypeID", DbType:="Int")> _
    Public Property lInvoiceServiceTypeID() As Integer?
        Get
            Return Me._lInvoiceServiceTypeID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lInvoiceServiceTypeID.Equals(value) = False) Then
                Me._lInvoiceServiceTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lServiceUnitID", DbType:="Int")> _
    Public Property lServiceUnitID() As Integer?
        Get
            Return Me._lServiceUnitID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lServiceUnitID.Equals(value) = False) Then
                Me._lServiceUnitID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lServiceFreeQty", DbType:="SmallInt")> _
    Public Property lServiceFreeQty() As Short?
        Get
            Return Me._lServiceFreeQty
        End Get
        Set(ByVal value As Short?)
            If (Me._lServiceFreeQty.Equals(value) = False) Then
                Me._lServiceFreeQty = value
            End If
        End Set
    End Property

    <Column(Storage:="_cServiceFee", DbType:="Money")> _
    Public Property cServiceFee() As Decimal?
        Get
            Return Me._cServiceFee
        End Get
        Set(ByVal value As Decimal?)
            ' Decimal equality is numeric, so assigning 25.00 over 25.0 is skipped, while Nothing
            ' over 25.0 is stored.
            If (Me._cServiceFee.Equals(value) = False) Then
                Me._cServiceFee = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtEffectiveDate", DbType:="DateTime")> _
    Public Property dtEffectiveDate() As Date?
        Get
            Return Me._dtEffectiveDate
        End Get
        Set(ByVal value As Date?)
            ' DateTime equality ignores Kind, so a value with equal ticks but a different Kind is
            ' not stored.
            If (Me._dtEffectiveDate.Equals(value) = False) Then
                Me._dtEffectiveDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_lInvoiceServiceFeeID", DbType:="Int")> _
    Public Property lInvoiceServiceFeeID() As Integer?
        Get
            Return Me._lInvoiceServiceFeeID
        End Get
        Set(ByVal value As Integer?)
            If (Me._lInvoiceServiceFeeID.Equals(value) = False) Then
                Me._lInvoiceServiceFeeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szNote", DbType:="VarChar(4096)")> _
    Public Property szNote() As String
        Get
            Return Me._szNote
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szNote, value) = False) Then
                Me._szNote = value
            End If
        End Set
    End Property

End Class

Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Read-only mapping with no primary key, so changes to these objects are never saved.
''' </summary>
<Table(Name:="dbo.ViewAssetPersonalProperty")> _
Public Class ViewAssetPersonalProperty_All

    ''' <summary>
    ''' lOCID and lOLID are non-nullable Integers. A NULL from the view throws while the row is
    ''' being read.
    ''' </summary>
    Private _lOCID As Integer

    ''' <summary>
    ''' Like lOCID, this holds 0 from the Integer default until a row fills it, so a new instance
    ''' and a row with 0 look the same.
    ''' </summary>
    Private _lOLID As Integer

    ''' <summary>
    ''' Padded Char(36) identifier. Comparing it in memory with an unpadded string fails.
    ''' </summary>
    Private _sAssetPersonalPropertyID As String

    ''' <summary>
    ''' Also padded Char(36). When a LINQ query runs on SQL Server, comparing this column with an
    ''' unpadded string still matches, because SQL Server ignores trailing spaces in = comparisons.
    ''' The same comparison on a loaded object does not match.
    ''' </summary>
    Private _sAssetID As String

    ''' <summary>
    ''' Nothing here means the view returned NULL. Test HasValue before reading Value, which throws
    ''' InvalidOperationException on Nothing.
    ''' </summary>
    Private _dtPPFormComplete As System.Nullable(Of Date)

    ''' <summary>
    ''' Int NOT NULL with a plain Integer field, so no value stands for a missing status, and a NULL
    ''' from the view fails the read as it does for lOCID.
    ''' </summary>
    Private _lPPStatusID As Integer

    ''' <summary>
    ''' String fields are Nothing when the view returns NULL. String.Equals in the setters treats
    ''' Nothing and a zero-length string as different.
    ''' </summary>
    Private _szPPStorageLocationDescription As String

    Private _dtPPStorageDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Nullable, unlike lPPStatusID: a row without a location gives Nothing rather than 0, and the
    ''' two compare unequal.
    ''' </summary>
    Private _lPPLocationID As System.Nullable(Of Integer)

    ''' <summary>
    ''' SmallInt maps to Short, range -32768 to 32767. Nothing means the view returned NULL.
    ''' </summary>
    Private _iPPContainers As System.Nullable(Of Short)

    Private _szPPNote As String

    Private _szPPLegalStatement As String

    ''' <summary>
    ''' VarChar(50): text is limited to 50 characters in the column's code page, unlike NVarChar
    ''' columns.
    ''' </summary>
    Private _szPPDebtor As String

    Private _dtPPDebtorDate As System.Nullable(Of Date)

    Private _szPPWitness As String

    Private _dtPPWitnessDate As System.Nullable(Of Date)

    Private _szInsertID As String

    ''' <summary>
    ''' Binary wraps the bytes of an Image column, and Nothing stands for NULL. The same holds for
    ''' the two signature fields below.
    ''' </summary>
    Private _imgPPDebtorSignature As System.Data.Linq.Binary

    Private _imgPPOtherSignature As System.Data.Linq.Binary

    Private _imgPPWitnessSignature As System.Data.Linq.Binary

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szCompanyName As String

    Private _szLocationName As String

    Private _szPersonalPropertyStatusName As String

    ''' <summary>
    ''' LINQ to SQL creates one instance per row through this parameterless constructor and then
    ''' writes each mapped field.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Storage names the field LINQ to SQL writes while reading a row, so materialization goes
    ''' straight to _lOCID and bypasses the setter.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' The write is skipped when the value is unchanged, e.g. setting 5 while the field
            ' holds 5. This class raises no change event in either case, here or in any other
            ' setter.
            If ((Me._lOCID = value) _
                = False) Then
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
            If ((Me._lOLID = value) _
                = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False repeats NOT NULL for a String property, since LINQ to SQL treats
    ''' reference-type columns as nullable by default.
    ''' </summary>
    <Column(Storage:="_sAssetPersonalPropertyID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetPersonalPropertyID() As String
        Get
            Return Me._sAssetPersonalPropertyID
        End Get
        Set(ByVal value As String)
            ' The two-argument String.Equals is ordinal and case-sensitive and accepts Nothing on
            ' either side: 'ABC' over 'abc' is stored, Nothing over Nothing is not.
            If (String.Equals(Me._sAssetPersonalPropertyID, value) = False) Then
                Me._sAssetPersonalPropertyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set(ByVal value As String)
            ' Setting 'A1' while the field holds 'A1' padded with 34 spaces to 36 characters
            ' counts as a change and replaces the padded value.
            If (String.Equals(Me._sAssetID, value) = False) Then
                Me._sAssetID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtPPFormComplete", DbType:="DateTime")> _
    Public Property dtPPFormComplete() As System.Nullable(Of Date)
        Get
            Return Me._dtPPFormComplete
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Equals on an empty Nullable does not throw. Nothing.Equals(Nothing) is True, so
            ' nothing is written, while Nothing.Equals of a date is False and the date is stored.
            If (Me._dtPPFormComplete.Equals(value) = False) Then
                Me._dtPPFormComplete = value
            End If
        End Set
    End Property

    <Column(Storage:="_lPPStatusID", DbType:="Int NOT NULL")> _
    Public Property lPPStatusID() As Integer
        Get
            Return Me._lPPStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lPPStatusID = value) _
                = False) Then
                Me._lPPStatusID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(256): values from the view hold at most 256 characters.
    ''' </summary>
    <Column(Storage:="_szPPStorageLocationDescription", DbType:="VarChar(256)")> _
    Public Property szPPStorageLocationDescription() As String
        Get
            Return Me._szPPStorageLocationDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPPStorageLocationDescription, value) = False) Then
                Me._szPPStorageLocationDescription = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL DateTime keeps time in steps of about 3.33 milliseconds, so values read here carry that
    ''' precision.
    ''' </summary>
    <Column(Storage:="_dtPPStorageDate", DbType:="DateTime")> _
    Public Property dtPPStorageDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPStorageDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals treats two set dates with the same ticks as equal, so
            ' assigning a value that was just read writes nothing.
            If (Me._dtPPStorageDate.Equals(value) = False) Then
                Me._dtPPStorageDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int column without NOT NULL, hence Nullable(Of Integer) instead of the plain Integer used
    ''' for lPPStatusID.
    ''' </summary>
    <Column(Storage:="_lPPLocationID", DbType:="Int")> _
    Public Property lPPLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lPPLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPPLocationID.Equals(value) = False) Then
                Me._lPPLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_iPPContainers", DbType:="SmallInt")> _
    Public Property iPPContainers() As System.Nullable(Of Short)
        Get
            Return Me._iPPContainers
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Nullable(Of Short).Equals compares HasValue before the numbers: Nothing against 0 is
            ' unequal, so 0 is stored.
            If (Me._iPPContainers.Equals(value) = False) Then
                Me._iPPContainers = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Values are up to 1024 characters long.
    ''' </summary>
    <Column(Storage:="_szPPNote", DbType:="VarChar(1024)")> _
    Public Property szPPNote() As String
        Get
            Return Me._szPPNote
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPPNote, value) = False) Then
                Me._szPPNote = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Up to 1024 characters, the same limit as szPPNote.
    ''' </summary>
    <Column(Storage:="_szPPLegalStatement", DbType:="VarChar(1024)")> _
    Public Property szPPLegalStatement() As String
        Get
            Return Me._szPPLegalStatement
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPPLegalStatement, value) = False) Then
                Me._szPPLegalStatement = value
            End If
        End Set
    End Property

    <Column(Storage:="_szPPDebtor", DbType:="VarChar(50)")> _
    Public Property szPPDebtor() As String
        Get
            Return Me._szPPDebtor
        End Get
        Set(ByVal value As String)
            ' A debtor name that differs only in trailing spaces counts as different and is
            ' stored.
            If (String.Equals(Me._szPPDebtor, value) = False) Then
                Me._szPPDebtor = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtPPDebtorDate", DbType:="DateTime")> _
    Public Property dtPPDebtorDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPDebtorDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Dates compare by exact ticks, so two dates a millisecond apart count as different
            ' and the new one is stored.
            If (Me._dtPPDebtorDate.Equals(value) = False) Then
                Me._dtPPDebtorDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_szPPWitness", DbType:="VarChar(50)")> _
    Public Property szPPWitness() As String
        Get
            Return Me._szPPWitness
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPPWitness, value) = False) Then
                Me._szPPWitness = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtPPWitnessDate", DbType:="DateTime")> _
    Public Property dtPPWitnessDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPWitnessDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtPPWitnessDate.Equals(value) = False) Then
                Me._dtPPWitnessDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) and nullable, so a row may carry no value here.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me._szInsertID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server cannot compare Image columns in a WHERE clause, so UpdateCheck.Never keeps them
    ''' out of the concurrency check. These columns are not delay-loaded, so every queried row
    ''' brings all three signatures. Project with Select to avoid that.
    ''' </summary>
    <Column(Storage:="_imgPPDebtorSignature", DbType:="Image", UpdateCheck:=UpdateCheck.Never)> _
    Public Property imgPPDebtorSignature() As System.Data.Linq.Binary
        Get
            Return Me._imgPPDebtorSignature
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals accepts Nothing on either side, so an empty signature never causes a
            ' call on a null reference.
            If (Object.Equals(Me._imgPPDebtorSignature, value) = False) Then
                Me._imgPPDebtorSignature = value
            End If
        End Set
    End Property

    <Column(Storage:="_imgPPOtherSignature", DbType:="Image", UpdateCheck:=UpdateCheck.Never)> _
    Public Property imgPPOtherSignature() As System.Data.Linq.Binary
        Get
            Return Me._imgPPOtherSignature
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals calls Binary.Equals when both sides are set, and Binary compares the
            ' bytes, so a new Binary holding identical bytes is not stored.
            If (Object.Equals(Me._imgPPOtherSignature, value) = False) Then
                Me._imgPPOtherSignature = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same mapping as imgPPDebtorSignature, including UpdateCheck.Never and loading with every
    ''' row.
    ''' </summary>
    <Column(Storage:="_imgPPWitnessSignature", DbType:="Image", UpdateCheck:=UpdateCheck.Never)> _
    Public Property imgPPWitnessSignature() As System.Data.Linq.Binary
        Get
            Return Me._imgPPWitnessSignature
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            If (Object.Equals(Me._imgPPWitnessSignature, value) = False) Then
                Me._imgPPWitnessSignature = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable like the other DateTime columns here. HasValue separates a stored time from
            ' NULL.
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me._dtLastUpdateDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This name and the two below are declared non-null, with at most 70, 70 and 50 characters.
    ''' </summary>
    <Column(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(ByVal value As String)
            ' Assigning Nothing runs without error, since String.Equals accepts Nothing.
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLocationName, value) = False) Then
                Me._szLocationName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(50) NOT NULL, the shortest of the three name columns.
    ''' </summary>
    <Column(Storage:="_szPersonalPropertyStatusName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szPersonalPropertyStatusName() As String
        Get
            Return Me._szPersonalPropertyStatusName
        End Get
        Set(ByVal value As String)
            ' Same ordinal comparison as the other string setters. A status name is never trimmed
            ' or normalised here.
            If (String.Equals(Me._szPersonalPropertyStatusName, value) = False) Then
                Me._szPersonalPropertyStatusName = value
            End If
        End Set
    End Property
End Class

Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Read-only mapping of the same view as ViewAssetRecoveryOption_Mileage. Rows read through the two
''' types are unrelated objects.
''' </summary>
<Table(Name:="dbo.ViewAssetRecoveryOptions")> _
Public Class ViewAssetRecoveryOption_All

    ''' <summary>
    ''' Char(36) values keep their trailing padding in memory, so String.Equals against the same
    ''' text without the spaces returns False.
    ''' </summary>
    Private _sAssetRecoveryOptionsID As String

    ''' <summary>
    ''' The Int flags are nullable. Nothing means NULL, which is distinct from zero. Test HasValue
    ''' first, because reading Value on Nothing throws InvalidOperationException.
    ''' </summary>
    Private _lAccessToInterior As System.Nullable(Of Integer)

    ''' <summary>
    ''' Each Int field here maps a SQL Int column without NOT NULL, so any row may carry Nothing in
    ''' any of them.
    ''' </summary>
    Private _lCanRecordMileage As System.Nullable(Of Integer)

    Private _lAbleToObtainKeys As System.Nullable(Of Integer)

    Private _lAirbagsDeployed As System.Nullable(Of Integer)

    Private _lAssetDamaged As System.Nullable(Of Integer)

    ''' <summary>
    ''' Flags and codes alike are read as Nullable(Of Integer). The mapping sets no range beyond
    ''' that of Int, -2147483648 to 2147483647.
    ''' </summary>
    Private _lRecoveryAddressType As System.Nullable(Of Integer)

    Private _lLPRRecovery As System.Nullable(Of Integer)

    Private _lLPRProvider As System.Nullable(Of Integer)

    Private _lLPRType As System.Nullable(Of Integer)

    Private _lVehicleRecoverableLocation As System.Nullable(Of Integer)

    ''' <summary>
    ''' String fields here are Nothing when the view returns NULL, and String.Equals treats that as
    ''' different from a zero-length string.
    ''' </summary>
    Private _szAdditionalDamageParagraph As String

    Private _lHailDamage As System.Nullable(Of Integer)

    Private _szPoliceCaseNumber As String

    Private _szOfficerName As String

    Private _lPushToStart As System.Nullable(Of Integer)

    Private _sAssetRecoveryID As String

    Private _sAssetID As String

    Private _szVIN As String

    Private _sAssignmentID As String

    ''' <summary>
    ''' LINQ to SQL needs this parameterless constructor to create an object for each row before
    ''' filling its fields.
    ''' </summary>
    Public Sub New()
        ' MyBase.New runs the Object constructor. No field is set here, so every Nullable and
        ' every String starts as Nothing.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Non-null padded Char(36) key, although it is not marked as a primary key.
    ''' </summary>
    <Column(Storage:="_sAssetRecoveryOptionsID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetRecoveryOptionsID() As String
        Get
            Return Me._sAssetRecoveryOptionsID
        End Get
        Set(ByVal value As String)
            ' Ordinal, case-sensitive comparison that accepts Nothing on either side. For example,
            ' a lowercase copy of a stored uppercase value counts as a change and is written.
            If (String.Equals(Me._sAssetRecoveryOptionsID, value) = False) Then
                Me._sAssetRecoveryOptionsID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Storage makes LINQ to SQL write _lAccessToInterior directly while reading a row, so the
    ''' setter below runs only when code assigns the property.
    ''' </summary>
    <Column(Storage:="_lAccessToInterior", DbType:="Int")> _
    Public Property lAccessToInterior() As System.Nullable(Of Integer)
        Get
            Return Me._lAccessToInterior
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' If the field holds 1 and value is 1, Equals is True and nothing is written. If the
            ' field is Nothing and value is 0, Equals is False and 0 is stored.
            If (Me._lAccessToInterior.Equals(value) = False) Then
                Me._lAccessToInterior = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCanRecordMileage", DbType:="Int")> _
    Public Property lCanRecordMileage() As System.Nullable(Of Integer)
        Get
            Return Me._lCanRecordMileage
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCanRecordMileage.Equals(value) = False) Then
                Me._lCanRecordMileage = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAbleToObtainKeys", DbType:="Int")> _
    Public Property lAbleToObtainKeys() As System.Nullable(Of Integer)
        Get
            Return Me._lAbleToObtainKeys
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAbleToObtainKeys.Equals(value) = False) Then
                Me._lAbleToObtainKeys = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAirbagsDeployed", DbType:="Int")> _
    Public Property lAirbagsDeployed() As System.Nullable(Of Integer)
        Get
            Return Me._lAirbagsDeployed
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAirbagsDeployed.Equals(value) = False) Then
                Me._lAirbagsDeployed = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAssetDamaged", DbType:="Int")> _
    Public Property lAssetDamaged() As System.Nullable(Of Integer)
        Get
            Return Me._lAssetDamaged
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAssetDamaged.Equals(value) = False) Then
                ' The comparison is on value only, so setting 2 over 2 leaves the field untouched.
                Me._lAssetDamaged = value
            End If
        End Set
    End Property

    <Column(Storage:="_lRecoveryAddressType", DbType:="Int")> _
    Public Property lRecoveryAddressType() As System.Nullable(Of Integer)
        Get
            Return Me._lRecoveryAddressType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lRecoveryAddressType.Equals(value) = False) Then
                ' lRecoveryAddressType is a code read as-is. No lookup or range check happens in
                ' this class.
                Me._lRecoveryAddressType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' lLPRRecovery, lLPRProvider and lLPRType are mapped separately. Any one can be Nothing while
    ''' the others hold values, since nothing here links them.
    ''' </summary>
    <Column(Storage:="_lLPRRecovery", DbType:="Int")> _
    Public Property lLPRRecovery() As System.Nullable(Of Integer)
        Get
            Return Me._lLPRRecovery
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lLPRRecovery.Equals(value) = False) Then
                Me._lLPRRecovery = value
            End If
        End Set
    End Property

    <Column(Storage:="_lLPRProvider", DbType:="Int")> _
    Public Property lLPRProvider() As System.Nullable(Of Integer)
        Get
            Return Me._lLPRProvider
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lLPRProvider.Equals(value) = False) Then
                Me._lLPRProvider = value
            End If
        End Set
    End Property

    <Column(Storage:="_lLPRType", DbType:="Int")> _
    Public Property lLPRType() As System.Nullable(Of Integer)
        Get
            Return Me._lLPRType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lLPRType.Equals(value) = False) Then
                Me._lLPRType = value
            End If
        End Set
    End Property

    <Column(Storage:="_lVehicleRecoverableLocation", DbType:="Int")> _
    Public Property lVehicleRecoverableLocation() As System.Nullable(Of Integer)
        Get
            Return Me._lVehicleRecoverableLocation
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' No event or other state follows the write. The setter only stores the value when it
            ' differs.
            If (Me._lVehicleRecoverableLocation.Equals(value) = False) Then
                Me._lVehicleRecoverableLocation = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Values are up to 1024 characters long.
    ''' </summary>
    <Column(Storage:="_szAdditionalDamageParagraph", DbType:="VarChar(1024)")> _
    Public Property szAdditionalDamageParagraph() As String
        Get
            Return Me._szAdditionalDamageParagraph
        End Get
        Set(ByVal value As String)
            ' Text from the column has at most 1024 characters. The setter itself does not check
            ' length, so a longer in-memory value is accepted.
            If (String.Equals(Me._szAdditionalDamageParagraph, value) = False) Then
                Me._szAdditionalDamageParagraph = value
            End If
        End Set
    End Property

    <Column(Storage:="_lHailDamage", DbType:="Int")> _
    Public Property lHailDamage() As System.Nullable(Of Integer)
        Get
            Return Me._lHailDamage
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Equals on an empty Nullable does not throw, so this works when either side is
            ' Nothing.
            If (Me._lHailDamage.Equals(value) = False) Then
                Me._lHailDamage = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar keeps Unicode text, while the VarChar columns here are limited to a code page.
    ''' </summary>
    <Column(Storage:="_szPoliceCaseNumber", DbType:="NVarChar(50)")> _
    Public Property szPoliceCaseNumber() As String
        Get
            ' NVarChar(50) holds at most 50 UTF-16 code units, so a character outside the Basic
            ' Multilingual Plane uses two of them.
            Return Me._szPoliceCaseNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPoliceCaseNumber, value) = False) Then
                Me._szPoliceCaseNumber = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same NVarChar(50) mapping as szPoliceCaseNumber.
    ''' </summary>
    <Column(Storage:="_szOfficerName", DbType:="NVarChar(50)")> _
    Public Property szOfficerName() As String
        Get
            Return Me._szOfficerName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szOfficerName, value) = False) Then
                Me._szOfficerName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same nullable Int mapping as the flags above. The identifiers after it are strings.
    ''' </summary>
    <Column(Storage:="_lPushToStart", DbType:="Int")> _
    Public Property lPushToStart() As System.Nullable(Of Integer)
        Get
            Return Me._lPushToStart
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lPushToStart.Equals(value) = False) Then
                ' Same compare-then-store pattern as the other nullable Int setters in this type.
                Me._lPushToStart = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This key and sAssetID are non-null and padded to 36 characters.
    ''' </summary>
    <Column(Storage:="_sAssetRecoveryID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetRecoveryID() As String
        Get
            ' Returns the value as read, including any trailing spaces from the Char(36) padding.
            Return Me._sAssetRecoveryID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssetRecoveryID, value) = False) Then
                ' Setting 'A1' over 'A1' padded to 36 characters counts as a change and replaces
                ' the padded value.
                Me._sAssetRecoveryID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped the same way as sAssetID in ViewAssetPersonalProperty_All, as Char(36) NOT NULL, so
    ''' both carry the same padding when compared in memory.
    ''' </summary>
    <Column(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssetID, value) = False) Then
                Me._sAssetID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar, so the VIN comes back unpadded, unlike the Char(36) identifiers.
    ''' </summary>
    <Column(Storage:="_szVIN", DbType:="VarChar(50)")> _
    Public Property szVIN() As String
        Get
            ' Returns Nothing when the view holds NULL, since this column has no NOT NULL.
            Return Me._szVIN
        End Get
        Set(ByVal value As String)
            ' A VIN that differs only in letter case, such as lowercase against uppercase, counts
            ' as different and is stored.
            If (String.Equals(Me._szVIN, value) = False) Then
                Me._szVIN = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Non-null padded Char(36) like the other identifiers in this view.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            ' Assigning Nothing runs without error, since String.Equals accepts Nothing on both
            ' sides.
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property
End Class

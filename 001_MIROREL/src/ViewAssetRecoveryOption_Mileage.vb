' Read-only LINQ to SQL row type for the view dbo.ViewAssetRecoveryOptions, holding ID, VIN and
' assignment values alongside two nullable integer flags. Properties map to private fields by
' Storage, so rows are loaded without running the setters. No primary key is declared, so the type
' can be queried but not submitted back.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' The mapped view name differs from the class name; queries go to dbo.ViewAssetRecoveryOptions.
''' </summary>
<Table(Name:="dbo.ViewAssetRecoveryOptions")> _
Public Class ViewAssetRecoveryOption_Mileage

    Private _sAssetRecoveryOptionsID As String

    ''' <summary>
    ''' Nullable Int, so a NULL in the view stays distinct from 0 for code that tests this value.
    ''' </summary>
    Private _lAccessToInterior As System.Nullable(Of Integer)

    Private _lCanRecordMileage As System.Nullable(Of Integer)

    Private _sAssetRecoveryID As String

    Private _sAssetID As String

    Private _szVIN As String

    Private _sAssignmentID As String

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_sAssetRecoveryOptionsID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetRecoveryOptionsID() As String
        Get
            Return Me._sAssetRecoveryOptionsID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals does not throw when either side is Nothing and compares
            ' case-sensitively.
            If (String.Equals(Me._sAssetRecoveryOptionsID, value) = False) Then
                Me._sAssetRecoveryOptionsID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lAccessToInterior", DbType:="Int")> _
    Public Property lAccessToInterior() As System.Nullable(Of Integer)
        Get
            Return Me._lAccessToInterior
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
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

    ''' <summary>
    ''' NOT NULL in the view, yet the setter itself accepts Nothing.
    ''' </summary>
    <Column(Storage:="_sAssetRecoveryID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssetRecoveryID() As String
        Get
            Return Me._sAssetRecoveryID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssetRecoveryID, value) = False) Then
                Me._sAssetRecoveryID = value
            End If
        End Set
    End Property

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
    ''' VarChar(50), so unlike the Char(36) IDs, the VIN comes back without padding.
    ''' </summary>
    <Column(Storage:="_szVIN", DbType:="VarChar(50)")> _
    Public Property szVIN() As String
        Get
            Return Me._szVIN
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szVIN, value) = False) Then
                Me._szVIN = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This mapping declares the assignment ID NOT NULL, while the address-list row type maps its
    ''' assignment ID as nullable.
    ''' </summary>
    <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me._sAssignmentID = value
            End If
        End Set
    End Property
End Class

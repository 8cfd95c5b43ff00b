''' <summary>
''' Maps one row of dbo.viewPlateHitData for reading with LINQ to SQL. A context obtains its rows
''' with GetTable(Of viewPlateHitData_All), and the attribute mapping fills each private field
''' directly through its Storage name. No column is a primary key, so the rows are not
''' identity-tracked and cannot be inserted, updated or deleted through SubmitChanges. The setters
''' only skip an assignment that would not change the field, and the class raises no notifications,
''' so edits to an instance stay in memory.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewPlateHitData")> _
Public Class viewPlateHitData_All
    Private _sPlateHitData As String
    Private _lOCID As Integer
    Private _lORID As System.Nullable(Of Integer)
    Private _lOLID As Integer
    Private _sAssignmentID As String
    Private _lAssignmentIdentity As Integer
    Private _szForeignKey As String
    Private _dtPlateHitDate As Date
    Private _cPlateHitCost As Decimal
    Private _szRecognizedPlate As String
    Private _lPlateHitStatus As Integer
    Private _szPurchaseLink As String
    Private _szPlateImageLink As String
    Private _szVehicleImageLink As String
    Private _szLongitude As String
    Private _szLatitude As String
    Private _szBestStreetAddress As String
    Private _dtLastSyncDate As System.Nullable(Of Date)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    Private _iConcurrencyID As System.Nullable(Of Short)
    Private _szVIN As String
    Private _AssignmentDate As System.Nullable(Of Date)
    Private _szAssignmentStatusName As String
    Private _szAssignmentTypeName As String
    Private _lAssignmentTypeID As System.Nullable(Of Integer)
    Private _lAssignmentStatusID As System.Nullable(Of Integer)
    Private _lAssignmentOCID As Integer
    Private _lAssignmentOLID As Integer


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Char(36) NOT NULL is fixed width: a shorter value comes back padded with spaces, so "AB" is
    ''' read as "AB" followed by 34 spaces, and String.Equals against "AB" is False; a 36-character
    ''' value fills the column exactly.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPlateHitData", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sPlateHitData() As String
        Get
            Return Me._sPlateHitData
        End Get
        Set(ByVal value As String)
            ' String.Equals accepts Nothing on either side and compares ordinally; Nothing and an
            ' empty string differ, so swapping one for the other assigns.
            If (String.Equals(Me._sPlateHitData, value) = False) Then
                Me._sPlateHitData = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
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

    ''' <summary>
    ''' This column is nullable, while lOCID and lOLID are NOT NULL; Nothing here is SQL NULL, not
    ''' 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' With Nullable.Equals, Nothing to 7 assigns and Nothing to Nothing does not; VB's =
            ' would yield Nothing for such pairs and If would treat that as False, skipping the
            ' change.
            If (Me._lORID.Equals(value) = False) Then
                Me._lORID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")> _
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

    ''' <summary>
    ''' This is also Char(36) NOT NULL, so the padding rule described for sPlateHitData applies when
    ''' matching it against other text keys.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", DbType:="Int NOT NULL")> _
    Public Property lAssignmentIdentity() As Integer
        Get
            Return Me._lAssignmentIdentity
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentIdentity = value) = False) Then
                Me._lAssignmentIdentity = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike the Char columns, VarChar(50) is returned without padding; an empty string is
    ''' possible here, but NULL is not.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szForeignKey", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szForeignKey() As String
        Get
            Return Me._szForeignKey
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szForeignKey, value) = False) Then
                Me._szForeignKey = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a plain Date because the column is NOT NULL. A new, unfilled instance holds
    ''' Date.MinValue, which is earlier than any SQL datetime can hold, so passing it as a query
    ''' parameter raises an overflow error.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtPlateHitDate", DbType:="DateTime NOT NULL")> _
    Public Property dtPlateHitDate() As Date
        Get
            Return Me._dtPlateHitDate
        End Get
        Set(ByVal value As Date)
            ' Date = compares ticks only, so two values that differ only in Kind count as equal
            ' and nothing is assigned.
            If ((Me._dtPlateHitDate = value) = False) Then
                Me._dtPlateHitDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL money keeps four decimal places, so a cost read from the view has at most four; a value
    ''' of 12.34567 would have been stored as 12.3457.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cPlateHitCost", DbType:="Money NOT NULL")> _
    Public Property cPlateHitCost() As Decimal
        Get
            Return Me._cPlateHitCost
        End Get
        Set(ByVal value As Decimal)
            ' Decimal = compares by value and ignores scale, so setting 1.5 over 1.5000 counts as
            ' no change.
            If ((Me._cPlateHitCost = value) = False) Then
                Me._cPlateHitCost = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRecognizedPlate", DbType:="VarChar(50)")> _
    Public Property szRecognizedPlate() As String
        Get
            Return Me._szRecognizedPlate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szRecognizedPlate, value) = False) Then
                Me._szRecognizedPlate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' As a plain Integer, this holds 0 on a new unfilled instance, which cannot be told apart from
    ''' a row whose status is 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPlateHitStatus", DbType:="Int NOT NULL")> _
    Public Property lPlateHitStatus() As Integer
        Get
            Return Me._lPlateHitStatus
        End Get
        Set(ByVal value As Integer)
            If ((Me._lPlateHitStatus = value) = False) Then
                Me._lPlateHitStatus = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The three link columns are text of up to 256 characters each; nothing here checks their
    ''' form, and each may be empty or Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPurchaseLink", DbType:="VarChar(256)")> _
    Public Property szPurchaseLink() As String
        Get
            Return Me._szPurchaseLink
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPurchaseLink, value) = False) Then
                Me._szPurchaseLink = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPlateImageLink", DbType:="VarChar(256)")> _
    Public Property szPlateImageLink() As String
        Get
            Return Me._szPlateImageLink
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szPlateImageLink, value) = False) Then
                Me._szPlateImageLink = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVehicleImageLink", DbType:="VarChar(256)")> _
    Public Property szVehicleImageLink() As String
        Get
            Return Me._szVehicleImageLink
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szVehicleImageLink, value) = False) Then
                Me._szVehicleImageLink = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Coordinates are text of up to 50 characters here, wider than the 20 in ViewPolice_All; they
    ''' must be parsed before numeric use, allowing for Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(50)")> _
    Public Property szLongitude() As String
        Get
            Return Me._szLongitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLongitude, value) = False) Then
                Me._szLongitude = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(50)")> _
    Public Property szLatitude() As String
        Get
            Return Me._szLatitude
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLatitude, value) = False) Then
                Me._szLatitude = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szBestStreetAddress", DbType:="VarChar(256)")> _
    Public Property szBestStreetAddress() As String
        Get
            Return Me._szBestStreetAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBestStreetAddress, value) = False) Then
                Me._szBestStreetAddress = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A NULL DateTime maps to Nothing; check HasValue before reading .Value, which throws
    ''' InvalidOperationException when there is no value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me._dtLastSyncDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(30) here is narrower than the VarChar(50) insert and update ID columns of
    ''' tblPlatePurchaseExclusion_ALL, so no value longer than 30 characters comes from this column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me._szLastUpdateID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me._dtLastUpdateDate = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' This class only stores the value; rows of this type cannot be submitted, so it plays no part
    ''' in update checks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me._iConcurrencyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(50)")> _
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
    ''' This date is nullable even though dtPlateHitDate is not; a NULL leaves HasValue False, so
    ''' sorting or filtering on it must handle the empty case.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignmentDate", DbType:="DateTime")> _
    Public Property AssignmentDate() As System.Nullable(Of Date)
        Get
            Return Me._AssignmentDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._AssignmentDate.Equals(value) = False) Then
                Me._AssignmentDate = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentStatusName", DbType:="VarChar(50)")> _
    Public Property szAssignmentStatusName() As String
        Get
            Return Me._szAssignmentStatusName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAssignmentStatusName, value) = False) Then
                Me._szAssignmentStatusName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAssignmentTypeName", DbType:="VarChar(50)")> _
    Public Property szAssignmentTypeName() As String
        Get
            Return Me._szAssignmentTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAssignmentTypeName, value) = False) Then
                Me._szAssignmentTypeName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Type and status come both as nullable Int IDs and as VarChar(50) names; these are separate
    ''' columns, and the mapping lets each be NULL on its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentTypeID", DbType:="Int")> _
    Public Property lAssignmentTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAssignmentTypeID.Equals(value) = False) Then
                Me._lAssignmentTypeID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int")> _
    Public Property lAssignmentStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentStatusID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lAssignmentStatusID.Equals(value) = False) Then
                Me._lAssignmentStatusID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' These form a separate pair of NOT NULL columns from the row's own lOCID and lOLID, and this
    ''' class does not check that the two pairs agree.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentOCID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentOCID() As Integer
        Get
            Return Me._lAssignmentOCID
        End Get
        Set(ByVal value As Integer)
            ' Integer = suffices because the field can never be Nothing; every non-nullable
            ' property in this class uses the same pattern.
            If ((Me._lAssignmentOCID = value) = False) Then
                Me._lAssignmentOCID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentOLID", DbType:="Int NOT NULL")> _
    Public Property lAssignmentOLID() As Integer
        Get
            Return Me._lAssignmentOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lAssignmentOLID = value) = False) Then
                Me._lAssignmentOLID = value
            End If
        End Set
    End Property


End Class

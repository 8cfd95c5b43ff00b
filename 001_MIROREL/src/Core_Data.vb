' Maps stored procedures onto LINQ to SQL. Each DataContext subclass exposes one procedure as a
' method, and each plain result class describes the shape of a row. A call goes from the context
' method into ExecuteMethodCall, which reads that method's Function and Parameter attributes by
' reflection and runs the procedure. The call then returns either a lazily read sequence of result
' objects, or an integer return value with the output parameters copied back. Result objects hold
' only their own fields, which LINQ to SQL fills through the Storage names in their Column
' attributes.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Reflection

''' <summary>
''' Row shape with one nullable Int column. Because the field is Nullable, a database NULL arrives
''' as Nothing instead of failing materialization.
''' </summary>
Public Class sp_RejectAssignmentResult
    
    Private _Column1 As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' LINQ to SQL builds each row object with this parameterless constructor before writing the
    ''' fields, so it must stay public and argument-free.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' LINQ to SQL writes the value straight into _Column1 through Storage, so the setter below
    ''' runs only when calling code assigns the property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="", Storage:="_Column1", DbType:="Int")>  _
    Public Property Column1() As System.Nullable(Of Integer)
        Get
            Return Me._Column1
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and otherwise compares the
            ' wrapped integers. Assigning 5 over 5, or Nothing over Nothing, leaves the field
            ' untouched, and since nothing observes the write, the check only skips a redundant
            ' store.
            If (Me._Column1.Equals(value) = false) Then
                Me._Column1 = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Context that exposes dbo.procRelatedOutsourceUsersBusinessRulesNew. The connection it actually
''' reaches comes from whichever constructor is used.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procRelatedOutsourceUserBusinessRulesDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared, so every instance built without an explicit mapping source reads its attribute
    ''' mapping from this one AttributeMappingSource instead of creating its own.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    ''' <summary>
    ''' The parameterless form takes its connection string from the BrivaNo_TestConnectionString3
    ''' application setting.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Runs over a connection the caller already holds, so the caller keeps ownership of that
    ''' connection and its disposal.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The mappingSource parameter shadows the shared field of the same name, so the caller's
    ''' source, not the shared AttributeMappingSource, is passed to the base.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The procedure name comes from this attribute, not from the VB method name, so renaming the
    ''' method leaves the call intact. The Parameter attributes supply the SQL names and types, for
    ''' example Zipcode is sent as VarChar(5) and AssignmentID as a fixed 36-character Char.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procRelatedOutsourceUsersBusinessRulesNew")>  _
    Public Function procRelatedOutsourceUsersBusinessRulesNew(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentID", DbType:="Char(36)")> ByVal assignmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="OutsourceCompanyID", DbType:="Int")> ByVal outsourceCompanyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Zipcode", DbType:="VarChar(5)")> ByVal zipcode As String) As ISingleResult(Of procRelatedOutsourceUsersBusinessRulesNewResult)
        ' GetCurrentMethod gives ExecuteMethodCall this method's own MethodInfo so it can read the
        ' attributes above. The arguments must follow the declared parameter order. Moving this
        ' line into a helper would make it reflect the helper's attributes instead.
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), assignmentID, outsourceCompanyID, zipcode)
        ' ReturnValue holds the procedure's result set as typed rows, materialized as the sequence
        ' is enumerated. A single result can be enumerated only once, so a caller needing two
        ' passes must copy it first, for example with ToList.
        Return CType(result.ReturnValue,ISingleResult(Of procRelatedOutsourceUsersBusinessRulesNewResult))
    End Function
End Class

''' <summary>
''' Row shape for the business-rules procedure. NOT NULL Int columns map to Integer and nullable
''' ones to Nullable(Of Integer), so a NULL arriving for an Integer member such as lUsersID fails
''' materialization instead of becoming 0.
''' </summary>
Public Class procRelatedOutsourceUsersBusinessRulesNewResult
    
    Private _lUsersID As Integer
    
    Private _lCompanyID As System.Nullable(Of Integer)
    
    Private _lCompanyLocationID As System.Nullable(Of Integer)
    
    Private _lUserTypeID As Integer
    
    Private _szFirstName As String
    
    Private _szMiddleName As String
    
    Private _szLastName As String
    
    Private _szFullName As String
    
    Private _szLoginID As String
    
    Private _bytUserDisabled As System.Nullable(Of Byte)
    
    Private _szEmailAddress As String
    
    Private _lOutsourceCompanyID As Integer
    
    Private _szCompanyName As String
    
    Private _lOutsourceCompanyLocationID As Integer
    
    Private _szLocationName As String
    
    Private _lRelatedOutsourceUsersID As Integer
    
    Private _lOutsourceUsersAreaCode As String
    
    Private _lOutsourceUsersPhoneNumber As String
    
    Private _OutsourceLocationZipcode As String
    
    Private _Distance As System.Nullable(Of Decimal)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' As with every Column here, LINQ to SQL fills _lUsersID through Storage and bypasses this
    ''' setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")>  _
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set
            ' Integer comparison: the field is written only when the new value differs, so 7 over
            ' 7 is skipped.
            If ((Me._lUsersID = value)  _
                        = false) Then
                Me._lUsersID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
    Public Property lCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyID
        End Get
        Set
            If (Me._lCompanyID.Equals(value) = false) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
    Public Property lCompanyLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set
            If (Me._lCompanyLocationID.Equals(value) = false) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>  _
    Public Property lUserTypeID() As Integer
        Get
            Return Me._lUserTypeID
        End Get
        Set
            If ((Me._lUserTypeID = value)  _
                        = false) Then
                Me._lUserTypeID = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' CanBeNull False records the column as NOT NULL in the mapping. The String member itself can
    ''' still be set to Nothing from code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFirstName", DbType:="VarChar(25) NOT NULL", CanBeNull:=false)>  _
    Public Property szFirstName() As String
        Get
            Return Me._szFirstName
        End Get
        Set
            ' Two-argument String.Equals is ordinal and case-sensitive and accepts Nothing on
            ' either side. Nothing over Nothing is skipped, while "Ann" over "ann" is written.
            If (String.Equals(Me._szFirstName, value) = false) Then
                Me._szFirstName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMiddleName", DbType:="VarChar(25)")>  _
    Public Property szMiddleName() As String
        Get
            Return Me._szMiddleName
        End Get
        Set
            If (String.Equals(Me._szMiddleName, value) = false) Then
                Me._szMiddleName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastName", DbType:="VarChar(40) NOT NULL", CanBeNull:=false)>  _
    Public Property szLastName() As String
        Get
            Return Me._szLastName
        End Get
        Set
            If (String.Equals(Me._szLastName, value) = false) Then
                Me._szLastName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szFullName", DbType:="VarChar(100)")>  _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set
            If (String.Equals(Me._szFullName, value) = false) Then
                Me._szFullName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLoginID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szLoginID() As String
        Get
            Return Me._szLoginID
        End Get
        Set
            If (String.Equals(Me._szLoginID, value) = false) Then
                Me._szLoginID = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt maps to Byte, so the value ranges from 0 to 255. A NULL column becomes Nothing
    ''' rather than 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytUserDisabled", DbType:="TinyInt")>  _
    Public Property bytUserDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set
            If (Me._bytUserDisabled.Equals(value) = false) Then
                Me._bytUserDisabled = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmailAddress", DbType:="VarChar(50)")>  _
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set
            If (String.Equals(Me._szEmailAddress, value) = false) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Int NOT NULL on the row side, whereas the procedure's OutsourceCompanyID parameter is
    ''' nullable, so a row always carries a company value even when the call passed Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOutsourceCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lOutsourceCompanyID() As Integer
        Get
            Return Me._lOutsourceCompanyID
        End Get
        Set
            If ((Me._lOutsourceCompanyID = value)  _
                        = false) Then
                Me._lOutsourceCompanyID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set
            If (String.Equals(Me._szCompanyName, value) = false) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOutsourceCompanyLocationID", DbType:="Int NOT NULL")>  _
    Public Property lOutsourceCompanyLocationID() As Integer
        Get
            Return Me._lOutsourceCompanyLocationID
        End Get
        Set
            If ((Me._lOutsourceCompanyLocationID = value)  _
                        = false) Then
                Me._lOutsourceCompanyLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set
            If (String.Equals(Me._szLocationName, value) = false) Then
                Me._szLocationName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRelatedOutsourceUsersID", DbType:="Int NOT NULL")>  _
    Public Property lRelatedOutsourceUsersID() As Integer
        Get
            Return Me._lRelatedOutsourceUsersID
        End Get
        Set
            If ((Me._lRelatedOutsourceUsersID = value)  _
                        = false) Then
                Me._lRelatedOutsourceUsersID = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Char(3) is fixed-length, so SQL Server pads a shorter stored value with trailing spaces, and
    ''' the string read here keeps them. A two-character value comes back three characters long,
    ''' which matters for any exact comparison.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOutsourceUsersAreaCode", DbType:="Char(3)")>  _
    Public Property lOutsourceUsersAreaCode() As String
        Get
            Return Me._lOutsourceUsersAreaCode
        End Get
        Set
            If (String.Equals(Me._lOutsourceUsersAreaCode, value) = false) Then
                Me._lOutsourceUsersAreaCode = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Also fixed-length Char, so values shorter than seven characters come back padded with
    ''' trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOutsourceUsersPhoneNumber", DbType:="Char(7)")>  _
    Public Property lOutsourceUsersPhoneNumber() As String
        Get
            Return Me._lOutsourceUsersPhoneNumber
        End Get
        Set
            If (String.Equals(Me._lOutsourceUsersPhoneNumber, value) = false) Then
                Me._lOutsourceUsersPhoneNumber = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' VarChar(10) is wider than the five-character Zipcode parameter, so a value read here can be
    ''' longer than what the procedure accepts as input.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OutsourceLocationZipcode", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
    Public Property OutsourceLocationZipcode() As String
        Get
            Return Me._OutsourceLocationZipcode
        End Get
        Set
            If (String.Equals(Me._OutsourceLocationZipcode, value) = false) Then
                Me._OutsourceLocationZipcode = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal(18,0) has scale 0, so values read back never carry a fractional part. A distance
    ''' arrives as a whole number such as 3D, never 2.7D.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Distance", DbType:="Decimal(18,0)")>  _
    Public Property Distance() As System.Nullable(Of Decimal)
        Get
            Return Me._Distance
        End Get
        Set
            If (Me._Distance.Equals(value) = false) Then
                Me._Distance = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Context for dbo.procStorageLotCheckIn, which, unlike the other contexts shown, returns an
''' integer plus two output values instead of rows.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procStorageLotCheckIN_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared in the same way as the first context's mapping source, so all default-constructed
    ''' instances of this class use one mapping.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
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
    
    ''' <summary>
    ''' StatusCode and StatusMessage are ByRef, which LINQ to SQL treats as input/output parameters.
    ''' Whatever the caller holds in them is sent, and the procedure's values replace them after the
    ''' call. Nothing in any Nullable argument is sent as a database NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procStorageLotCheckIn")>  _
    Public Function procStorageLotCheckIn(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LocationID", DbType:="Int")> ByVal locationID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="UserID", DbType:="Int")> ByVal userID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="PlatFormID", DbType:="TinyInt")> ByVal platFormID As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Latitude", DbType:="VarChar(20)")> ByVal latitude As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Longitude", DbType:="VarChar(20)")> ByVal longitude As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="TimeZone", DbType:="TinyInt")> ByVal timeZone As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentID", DbType:="Char(36)")> ByVal assignmentID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LotLocationID", DbType:="Int")> ByVal lotLocationID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LocationServices", DbType:="Int")> ByVal locationServices As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Distance", DbType:="Decimal(18,0)")> ByVal distance As System.Nullable(Of Decimal), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AcceptOneMileWarning", DbType:="TinyInt")> ByVal acceptOneMileWarning As System.Nullable(Of Byte), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="TimeSpent", DbType:="Int")> ByVal timeSpent As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StatusCode", DbType:="Int")> ByRef statusCode As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StatusMessage", DbType:="VarChar(1024)")> ByRef statusMessage As String) As Integer
        ' Arguments go in declaration order. statusCode and statusMessage therefore sit at
        ' zero-based positions 13 and 14, which the two reads below depend on.
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), companyID, locationID, userID, platFormID, latitude, longitude, timeZone, assignmentID, lotLocationID, locationServices, distance, acceptOneMileWarning, timeSpent, statusCode, statusMessage)
        ' GetParameterValue indexes the method's parameters from zero: companyID is 0, so
        ' statusCode, the fourteenth, is 13. Inserting a parameter anywhere before it shifts both
        ' indexes, and these reads would then pick up the wrong values or fail the cast.
        statusCode = CType(result.GetParameterValue(13),System.Nullable(Of Integer))
        ' Index 14 is statusMessage, declared VarChar(1024). It is cast back to String and is
        ' Nothing if the procedure leaves it NULL.
        statusMessage = CType(result.GetParameterValue(14),String)
        ' ReturnValue is the procedure's integer return value, boxed. CType unboxes it, so the
        ' caller gets it separately from statusCode.
        Return CType(result.ReturnValue,Integer)
    End Function
End Class

''' <summary>
''' Context for dbo.procStorageLotLocation, returning rows shaped by procStorageLotLocationResult.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procStorageLotLocation_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared mapping source, as in the other contexts, used by every instance built without one.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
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
    
    ''' <summary>
    ''' OCID and PermissionOCID are both nullable, so a call can leave either one NULL by passing
    ''' Nothing. AssignmentID uses the same fixed 36-character type as in the other procedures.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procStorageLotLocation")>  _
    Public Function procStorageLotLocation(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="OCID", DbType:="Int")> ByVal oCID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="PermissionOCID", DbType:="Int")> ByVal permissionOCID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="AssignmentID", DbType:="Char(36)")> ByVal assignmentID As String) As ISingleResult(Of procStorageLotLocationResult)
        ' As elsewhere, this method's MethodInfo carries the attributes, and the arguments follow
        ' the declared order.
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), oCID, permissionOCID, assignmentID)
        ' The rows are read lazily from the open result and can be enumerated only once.
        Return CType(result.ReturnValue,ISingleResult(Of procStorageLotLocationResult))
    End Function
End Class

''' <summary>
''' Row shape for the lot-location procedure. OCID, CompanyLotLocationID and StateID are NOT NULL
''' Integer columns, while lLotCountryID, InspectionID and PermissionID are Nullable so that rows
''' without them still load.
''' </summary>
Public Class procStorageLotLocationResult
    
    Private _OCID As Integer
    
    Private _CompanyLotLocationID As Integer
    
    Private _LotName As String
    
    Private _LotAddress As String
    
    Private _LotAddressTwo As String
    
    Private _LotCounty As String
    
    Private _City As String
    
    Private _StateCode As String
    
    Private _ZipCode As String
    
    Private _StateID As Integer
    
    Private _lLotCountryID As System.Nullable(Of Integer)
    
    Private _szDisplay As String
    
    Private _InspectionID As System.Nullable(Of Integer)
    
    Private _PermissionID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Required parameterless constructor, as for the other result classes.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Filled through Storage like every mapped column, so the setter here affects only assignments
    ''' made by caller code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OCID", DbType:="Int NOT NULL")>  _
    Public Property OCID() As Integer
        Get
            Return Me._OCID
        End Get
        Set
            ' Same skip-if-equal integer pattern: writing the current value does nothing.
            If ((Me._OCID = value)  _
                        = false) Then
                Me._OCID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyLotLocationID", DbType:="Int NOT NULL")>  _
    Public Property CompanyLotLocationID() As Integer
        Get
            Return Me._CompanyLotLocationID
        End Get
        Set
            If ((Me._CompanyLotLocationID = value)  _
                        = false) Then
                Me._CompanyLotLocationID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LotName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property LotName() As String
        Get
            Return Me._LotName
        End Get
        Set
            If (String.Equals(Me._LotName, value) = false) Then
                Me._LotName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LotAddress", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property LotAddress() As String
        Get
            Return Me._LotAddress
        End Get
        Set
            If (String.Equals(Me._LotAddress, value) = false) Then
                Me._LotAddress = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LotAddressTwo", DbType:="VarChar(50)")>  _
    Public Property LotAddressTwo() As String
        Get
            Return Me._LotAddressTwo
        End Get
        Set
            If (String.Equals(Me._LotAddressTwo, value) = false) Then
                Me._LotAddressTwo = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LotCounty", DbType:="VarChar(50)")>  _
    Public Property LotCounty() As String
        Get
            Return Me._LotCounty
        End Get
        Set
            If (String.Equals(Me._LotCounty, value) = false) Then
                Me._LotCounty = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_City", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            If (String.Equals(Me._City, value) = false) Then
                Me._City = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed Char(2) NOT NULL, so each row carries exactly two characters, with a one-letter value
    ''' padded by a trailing space.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StateCode", DbType:="Char(2) NOT NULL", CanBeNull:=false)>  _
    Public Property StateCode() As String
        Get
            Return Me._StateCode
        End Get
        Set
            If (String.Equals(Me._StateCode, value) = false) Then
                Me._StateCode = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column type allows up to ten characters here, so the value is not limited to a
    ''' five-digit code.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ZipCode", DbType:="VarChar(10) NOT NULL", CanBeNull:=false)>  _
    Public Property ZipCode() As String
        Get
            Return Me._ZipCode
        End Get
        Set
            If (String.Equals(Me._ZipCode, value) = false) Then
                Me._ZipCode = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StateID", DbType:="Int NOT NULL")>  _
    Public Property StateID() As Integer
        Get
            Return Me._StateID
        End Get
        Set
            If ((Me._StateID = value)  _
                        = false) Then
                Me._StateID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLotCountryID", DbType:="Int")>  _
    Public Property lLotCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lLotCountryID
        End Get
        Set
            ' Nullable comparison: Nothing over Nothing and equal numbers are both skipped, while
            ' Nothing replacing a number is written.
            If (Me._lLotCountryID.Equals(value) = false) Then
                Me._lLotCountryID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDisplay", DbType:="VarChar(252)")>  _
    Public Property szDisplay() As String
        Get
            Return Me._szDisplay
        End Get
        Set
            If (String.Equals(Me._szDisplay, value) = false) Then
                Me._szDisplay = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InspectionID", DbType:="Int")>  _
    Public Property InspectionID() As System.Nullable(Of Integer)
        Get
            Return Me._InspectionID
        End Get
        Set
            ' Same Nullable pattern as lLotCountryID. A row where the procedure returns no
            ' inspection holds Nothing.
            If (Me._InspectionID.Equals(value) = false) Then
                Me._InspectionID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PermissionID", DbType:="Int")>  _
    Public Property PermissionID() As System.Nullable(Of Integer)
        Get
            Return Me._PermissionID
        End Get
        Set
            If (Me._PermissionID.Equals(value) = false) Then
                Me._PermissionID = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Context for dbo.procZipcodeLookUp, returning a single sequence of rows.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class procZipcodeLookUp_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' One mapping source shared across all default-constructed instances of this context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
    
    Public Sub New()
        ' This context reads BrivaNo_TestConnectionString, while the other contexts here read
        ' BrivaNo_TestConnectionString3. Changing one setting moves only the contexts that read
        ' it.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString, mappingSource)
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
    
    ''' <summary>
    ''' Overload for a caller-held connection and a custom mapping; the parameter shadows the shared
    ''' field here too.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Zipcode is declared VarChar(5), matching the business-rules procedure's Zipcode parameter
    ''' rather than the ten-character zipcode columns read back elsewhere.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procZipcodeLookUp")>  _
    Public Function procZipcodeLookUp(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="OCID", DbType:="Int")> ByVal oCID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="IntegrationPartnerID", DbType:="Int")> ByVal integrationPartnerID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Zipcode", DbType:="VarChar(5)")> ByVal zipcode As String) As ISingleResult(Of procZipcodeLookUpResult)
        ' The argument order oCID, integrationPartnerID, zipcode must match the declared
        ' parameters, because ExecuteMethodCall pairs them by position.
        Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod, MethodInfo), oCID, integrationPartnerID, zipcode)
        ' The returned sequence is read lazily and only once, like the other row results.
        Return CType(result.ReturnValue,ISingleResult(Of procZipcodeLookUpResult))
    End Function
End Class

#Region "Export Feat_Module"
'**********************************************************************************
'SubFeat_ClassFunctions_DC
'**********************************************************************************
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewAddressMaintenance")> _
Public Class viewAddressMaintenance_ALL

#Region "Table Fields"

    ''' <summary>
    ''' Row type for dbo.viewAddressMaintenance with the full column set. Each private field here is
    ''' the Storage target named in a ColumnAttribute below. LINQ to SQL writes query results into
    ''' these fields directly rather than through the setters, so renaming a field without updating
    ''' its Storage string breaks the mapping. No column is marked IsPrimaryKey, so LINQ to SQL can
    ''' read rows of this type but cannot insert, update or delete through it.
    ''' </summary>
    Private _lAddressMaintenanceID As Integer
    Private _lOCID As Integer
    Private _lOLID As Integer
    Private _szAddress1 As String
    Private _szAddress2 As String
    Private _szCity As String
    Private _szZipcode As String
    ''' <summary>
    ''' Latitude and longitude are held as text (VarChar(20) in the mapping). Any arithmetic or
    ''' distance work must parse them first, and a Nothing or non-numeric value reaches callers
    ''' unchanged.
    ''' </summary>
    Private _szLatitude As String
    Private _szLongitude As String
    Private _szCounty As String
    ''' <summary>
    ''' Nullable because the TinyInt column allows NULL. A row can carry Nothing, 0 or another byte
    ''' here, so code testing this value has to handle Nothing as its own case rather than as 0.
    ''' </summary>
    Private _bytDeleted As System.Nullable(Of Byte)
    Private _szInsertID As String
    Private _dtInsertDate As System.Nullable(Of Date)
    Private _szLastUpdateID As String
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    ''' <summary>
    ''' Int NOT NULL columns like this one read back as a plain Integer, while the nullable Int
    ''' columns below use Nullable(Of Integer). An instance not filled by a query holds 0 here, not
    ''' Nothing.
    ''' </summary>
    Private _lStateID As Integer
    Private _lValidAddressMaintenanceID As System.Nullable(Of Integer)
    Private _szAddressMaintenanceFormName As String
    Private _lCountryID As System.Nullable(Of Integer)
    Private _szCountryName As String
    Private _szStateName As String
    Private _szDisplay As String

#End Region

    ''' <summary>
    ''' Only calls Object's constructor. A hand-built instance therefore starts with every Integer
    ''' at 0 and every String and Nullable at Nothing, including columns the mapping declares NOT
    ''' NULL.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ' Table Fields
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressMaintenanceID", DbType:="Int NOT NULL")>
    Public Property lAddressMaintenanceID() As Integer
        Get
            Return Me._lAddressMaintenanceID
        End Get
        Set(ByVal value As Integer)
            ' The guard only skips assigning an equal value, and no change notification is raised
            ' either way, so a set has no effect beyond the field write. For example, setting 5
            ' when the field already holds 5 leaves it untouched.
            If (Me._lAddressMaintenanceID <> value) Then
                Me._lAddressMaintenanceID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int NOT NULL maps to a non-nullable Integer, so this property has no way to represent a
    ''' database NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If (Me._lOCID <> value) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If (Me._lOLID <> value) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The VarChar(50) length lives only in this mapping metadata and the setter does not check it,
    ''' so a 60-character string is held in memory without error.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress1", DbType:="VarChar(50)")>
    Public Property szAddress1() As String
        Get
            Return Me._szAddress1
        End Get
        Set(ByVal value As String)
            ' String.Equals(a, b) is ordinal, is case-sensitive and accepts Nothing on either
            ' side. Nothing equals Nothing, but Nothing and "" are unequal, so setting "" on a
            ' field holding Nothing does assign it. Likewise "Main St" replaces "main st".
            If (String.Equals(Me._szAddress1, value) = False) Then
                Me._szAddress1 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddress2", DbType:="VarChar(50)")>
    Public Property szAddress2() As String
        Get
            Return Me._szAddress2
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAddress2, value) = False) Then
                Me._szAddress2 = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(30)")>
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCity, value) = False) Then
                Me._szCity = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szZipcode", DbType:="VarChar(10)")>
    Public Property szZipcode() As String
        Get
            Return Me._szZipcode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szZipcode, value) = False) Then
                Me._szZipcode = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLatitude", DbType:="VarChar(20)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongitude", DbType:="VarChar(20)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCounty", DbType:="VarChar(50)")>
    Public Property szCounty() As String
        Get
            Return Me._szCounty
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCounty, value) = False) Then
                Me._szCounty = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Nullable(Of Byte), which covers 0 to 255 plus Nothing for a database NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleted", DbType:="TinyInt")>
    Public Property bytDeleted() As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleted
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            ' Nullable.Equals treats two Nothing values as equal and treats Nothing against any
            ' value as unequal. Setting 0 while the field holds Nothing assigns 0, while setting
            ' Nothing over Nothing changes nothing.
            If (Me._bytDeleted.Equals(value) = False) Then
                Me._bytDeleted = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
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
    ''' DateTime maps to Nullable(Of Date), so Nothing here means the column was NULL in the row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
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
    ''' The insert and last-update columns each pair a VarChar(50) id with a nullable DateTime, and
    ''' either half can be NULL independently of the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStateID", DbType:="Int NOT NULL")>
    Public Property lStateID() As Integer
        Get
            Return Me._lStateID
        End Get
        Set(ByVal value As Integer)
            If (Me._lStateID <> value) Then
                Me._lStateID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable, unlike lAddressMaintenanceID: the view may return NULL here, and a plain Integer
    ''' could not hold it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lValidAddressMaintenanceID", DbType:="Int")>
    Public Property lValidAddressMaintenanceID() As System.Nullable(Of Integer)
        Get
            Return Me._lValidAddressMaintenanceID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lValidAddressMaintenanceID.Equals(value) = False) Then
                Me._lValidAddressMaintenanceID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False marks this string column as non-nullable in the mapping, matching NOT NULL
    ''' in its DbType. The property type is still String, and nothing in the setter stops code from
    ''' assigning Nothing on an instance.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressMaintenanceFormName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szAddressMaintenanceFormName() As String
        Get
            Return Me._szAddressMaintenanceFormName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szAddressMaintenanceFormName, value) = False) Then
                Me._szAddressMaintenanceFormName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike lStateID, which is Int NOT NULL, this id is nullable, so a row can carry a state id
    ''' with no country id.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCountryID", DbType:="Int")>
    Public Property lCountryID() As System.Nullable(Of Integer)
        Get
            Return Me._lCountryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lCountryID.Equals(value) = False) Then
                Me._lCountryID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCountryName", DbType:="VarChar(50)")>
    Public Property szCountryName() As String
        Get
            Return Me._szCountryName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szCountryName, value) = False) Then
                Me._szCountryName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(2) is fixed length, so SQL Server pads shorter values with spaces. A stored "A" reads
    ''' back as "A ", which String.Equals, both in this setter and in caller code, treats as
    ''' different from "A" unless trimmed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szStateName", DbType:="Char(2) NOT NULL", CanBeNull:=False)>
    Public Property szStateName() As String
        Get
            Return Me._szStateName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szStateName, value) = False) Then
                Me._szStateName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter applies no length limit, so values longer than the mapped VarChar(150) are held
    ''' in memory unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDisplay", DbType:="VarChar(150)")>
    Public Property szDisplay() As String
        Get
            Return Me._szDisplay
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szDisplay, value) = False) Then
                Me._szDisplay = value
            End If
        End Set
    End Property

End Class

''' <summary>
''' A second row type for the same view that maps only nine of its columns, so queries through this
''' type select just these. The two types share no base class, so moving data between them means
''' copying the matching properties by name. Like the full type, it has no IsPrimaryKey column, so
''' LINQ to SQL only reads it.
''' </summary>
<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewAddressMaintenance")> _
Public Class viewAddressMaintenance_List
    
    ''' <summary>
    ''' Field names and Storage strings match those in viewAddressMaintenance_ALL, so each column
    ''' lands in a field of the same name in either type.
    ''' </summary>
    Private _lAddressMaintenanceID As Integer
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _bytDeleted As System.Nullable(Of Byte)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _lValidAddressMaintenanceID As System.Nullable(Of Integer)
    
    Private _szAddressMaintenanceFormName As String
    
    Private _szDisplay As String

    ''' <summary>
    ''' Performs no initialization beyond Object's constructor, so every field starts at its type's
    ''' default.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAddressMaintenanceID", DbType:="Int NOT NULL")>  _
    Public Property lAddressMaintenanceID() As Integer
        Get
            Return Me._lAddressMaintenanceID
        End Get
        Set
            ' For Integer, comparing (x = value) = false is the same test as x <> value. Equal
            ' values are skipped, and a change does nothing besides the write.
            If ((Me._lAddressMaintenanceID = value)  _
                        = false) Then
                Me._lAddressMaintenanceID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me._lOLID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleted", DbType:="TinyInt")>  _
    Public Property bytDeleted() As System.Nullable(Of Byte)
        Get
            Return Me._bytDeleted
        End Get
        Set
            ' Uses the same Nullable comparison as the full type: Nothing over Nothing is skipped,
            ' while Nothing to 0 is assigned.
            If (Me._bytDeleted.Equals(value) = false) Then
                Me._bytDeleted = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' Nothing and "" count as different values here, so switching between them always
            ' writes the field.
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me._szInsertID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lValidAddressMaintenanceID", DbType:="Int")>  _
    Public Property lValidAddressMaintenanceID() As System.Nullable(Of Integer)
        Get
            Return Me._lValidAddressMaintenanceID
        End Get
        Set
            If (Me._lValidAddressMaintenanceID.Equals(value) = false) Then
                Me._lValidAddressMaintenanceID = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Declared non-nullable in the mapping only, since the setter itself accepts Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAddressMaintenanceFormName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szAddressMaintenanceFormName() As String
        Get
            Return Me._szAddressMaintenanceFormName
        End Get
        Set
            If (String.Equals(Me._szAddressMaintenanceFormName, value) = false) Then
                Me._szAddressMaintenanceFormName = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szDisplay", DbType:="VarChar(150)")>  _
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
End Class

'**********************************************************************************
'SubFeat_ClassFunctions_DC
'**********************************************************************************
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class Feat_ModuleBillingHistoryNotificationsDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared, so one AttributeMappingSource serves every instance of this context. The mapping
    ''' source caches the model it builds from the attributes, and sharing it avoids rebuilding that
    ''' model for each new context.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
    
    Public Sub New()
        ' Opens against the BrivaNo_TestConnectionString1 setting. The other two contexts in this
        ' file default to BrivaNo_TestConnectionString3 and BrivaNoConnectionString, so contexts
        ' made with New() can reach different databases. Pass a connection string to pin one.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString1, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Uses the given connection string in place of the settings default, together with the shared
    ''' attribute mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Lets the caller supply and control the connection object, rather than have the context
    ''' create one from a string.
    ''' </summary>
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The parameter named mappingSource shadows the shared field, so MyBase.New receives the
    ''' caller's mapping source. The attributes on the row classes are used only if that source
    ''' reads attributes.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Shadows the shared field the same way as the previous overload, passing the caller's
    ''' connection object and mapping source on unchanged.
    ''' </summary>
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' GetTable(Of T) returns the context's table for that row type, and a query built on it runs
    ''' only when enumerated. Rows come from dbo.ViewModuleBillingHistoryNotifications1, as named on
    ''' the row class, not from a view named after this property.
    ''' </summary>
    Public ReadOnly Property ViewModuleBillingHistoryNotifications11_Alls() As Global.System.Data.Linq.Table(Of ViewModuleBillingHistoryNotifications11_All)
        Get
            Return Me.GetTable(Of ViewModuleBillingHistoryNotifications11_All)
        End Get
    End Property
    
    ''' <summary>
    ''' Rows come from dbo.ViewModuleBillingHistoryNotifications2. The two views have identical
    ''' columns but distinct row types, so their results are not interchangeable as typed objects
    ''' without copying.
    ''' </summary>
    Public ReadOnly Property ViewModuleBillingHistoryNotifications2_Alls() As Global.System.Data.Linq.Table(Of ViewModuleBillingHistoryNotifications2_All)
        Get
            Return Me.GetTable(Of ViewModuleBillingHistoryNotifications2_All)
        End Get
    End Property
End Class

'**********************************************************************************
'SubFeat_ClassFunctions_DC
'**********************************************************************************
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewModuleBillingHistoryNotifications1")> _
Public Class ViewModuleBillingHistoryNotifications11_All
    
    ''' <summary>
    ''' Row type for dbo.ViewModuleBillingHistoryNotifications1. The class name carries "11" while
    ''' the view name carries "1", so trace it by the TableAttribute name rather than the class
    ''' name. No column is IsPrimaryKey, so LINQ to SQL reads these rows but cannot write them back.
    ''' </summary>
    Private _lOCID As Integer
    
    Private _lModuleID As Integer
    
    Private _szCompanyName As String
    
    Private _sPhone As String
    
    Private _szCity As String
    
    Private _sStateCode As String
    
    Private _lForwarderID As Integer
    
    ''' <summary>
    ''' SmallInt maps to Nullable(Of Short), which covers -32768 to 32767 plus Nothing for NULL.
    ''' </summary>
    Private _lPaymentStatus As System.Nullable(Of Short)
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szEmail As String
    
    ''' <summary>
    ''' Holds defaults only: 0 for the Integer ids and Nothing for strings and nullables until a
    ''' query fills them.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleID", DbType:="Int NOT NULL")>  _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set
            If ((Me._lModuleID = value)  _
                        = false) Then
                Me._lModuleID = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' VarChar is a non-Unicode column type, while sPhone and szEmail below are NVarChar.
    ''' Characters outside the database code page may not survive being stored in this column.
    ''' </summary>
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
    
    ''' <summary>
    ''' NVarChar(4000) is Unicode and is the largest bounded NVarChar length in SQL Server.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhone", DbType:="NVarChar(4000)")>  _
    Public Property sPhone() As String
        Get
            Return Me._sPhone
        End Get
        Set
            If (String.Equals(Me._sPhone, value) = false) Then
                Me._sPhone = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50)")>  _
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set
            If (String.Equals(Me._szCity, value) = false) Then
                Me._szCity = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Char(2) is fixed length, so a one-character value comes back padded with a trailing space.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=false)>  _
    Public Property sStateCode() As String
        Get
            Return Me._sStateCode
        End Get
        Set
            If (String.Equals(Me._sStateCode, value) = false) Then
                Me._sStateCode = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lForwarderID", DbType:="Int NOT NULL")>  _
    Public Property lForwarderID() As Integer
        Get
            Return Me._lForwarderID
        End Get
        Set
            If ((Me._lForwarderID = value)  _
                        = false) Then
                Me._lForwarderID = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing and 0 are distinct values here, and the setter treats a change between them as a
    ''' real change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPaymentStatus", DbType:="SmallInt")>  _
    Public Property lPaymentStatus() As System.Nullable(Of Short)
        Get
            Return Me._lPaymentStatus
        End Get
        Set
            If (Me._lPaymentStatus.Equals(value) = false) Then
                Me._lPaymentStatus = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(MAX) sets no fixed length in the mapping, so no truncation bound applies to values
    ''' read into this property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmail", DbType:="NVarChar(MAX)")>  _
    Public Property szEmail() As String
        Get
            Return Me._szEmail
        End Get
        Set
            If (String.Equals(Me._szEmail, value) = false) Then
                Me._szEmail = value
            End If
        End Set
    End Property
End Class

'**********************************************************************************
'SubFeat_ClassFunctions_DC
'**********************************************************************************
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewModuleBillingHistoryNotifications2")> _
Public Class ViewModuleBillingHistoryNotifications2_All
    
    ''' <summary>
    ''' Has the same columns, types and field names as ViewModuleBillingHistoryNotifications11_All
    ''' but maps dbo.ViewModuleBillingHistoryNotifications2. Because the two classes share no base
    ''' type, a column added to both views has to be added to each class separately.
    ''' </summary>
    Private _lOCID As Integer
    
    Private _lModuleID As Integer
    
    Private _szCompanyName As String
    
    Private _sPhone As String
    
    Private _szCity As String
    
    Private _sStateCode As String
    
    Private _lForwarderID As Integer
    
    ''' <summary>
    ''' Uses the same SmallInt to Nullable(Of Short) mapping as the first history row type.
    ''' </summary>
    Private _lPaymentStatus As System.Nullable(Of Short)
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szEmail As String
    
    ''' <summary>
    ''' Fields keep their defaults until a query fills them.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleID", DbType:="Int NOT NULL")>  _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set
            If ((Me._lModuleID = value)  _
                        = false) Then
                Me._lModuleID = value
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhone", DbType:="NVarChar(4000)")>  _
    Public Property sPhone() As String
        Get
            Return Me._sPhone
        End Get
        Set
            If (String.Equals(Me._sPhone, value) = false) Then
                Me._sPhone = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50)")>  _
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set
            If (String.Equals(Me._szCity, value) = false) Then
                Me._szCity = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=false)>  _
    Public Property sStateCode() As String
        Get
            Return Me._sStateCode
        End Get
        Set
            If (String.Equals(Me._sStateCode, value) = false) Then
                Me._sStateCode = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lForwarderID", DbType:="Int NOT NULL")>  _
    Public Property lForwarderID() As Integer
        Get
            Return Me._lForwarderID
        End Get
        Set
            If ((Me._lForwarderID = value)  _
                        = false) Then
                Me._lForwarderID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPaymentStatus", DbType:="SmallInt")>  _
    Public Property lPaymentStatus() As System.Nullable(Of Short)
        Get
            Return Me._lPaymentStatus
        End Get
        Set
            If (Me._lPaymentStatus.Equals(value) = false) Then
                Me._lPaymentStatus = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmail", DbType:="NVarChar(MAX)")>  _
    Public Property szEmail() As String
        Get
            Return Me._szEmail
        End Get
        Set
            If (String.Equals(Me._szEmail, value) = false) Then
                Me._szEmail = value
            End If
        End Set
    End Property
End Class

'**********************************************************************************
'SubFeat_ClassFunctions_DC
'**********************************************************************************
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class Feat_ModuleBillingNotifications_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Holds one shared AttributeMappingSource per context type. Because each field is Private
    ''' Shared in its own class, it is separate from the same-named field in the other contexts.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
    
    Public Sub New()
        ' Defaults to the BrivaNo_TestConnectionString3 setting, which differs from the settings
        ' used by the other two contexts in this file.
        MyBase.New(My.MySettings.Default.BrivaNo_TestConnectionString3, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Replaces the settings default with the caller's connection string.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The mappingSource parameter shadows the shared field inside this constructor, so the base
    ''' class receives the caller's mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Reads rows from dbo.ViewModuleBillingNotifications1, and the query is deferred until it is
    ''' enumerated.
    ''' </summary>
    Public ReadOnly Property ViewModuleBillingNotifications1_Alls() As Global.System.Data.Linq.Table(Of ViewModuleBillingNotifications1_All)
        Get
            Return Me.GetTable(Of ViewModuleBillingNotifications1_All)
        End Get
    End Property
    
    ''' <summary>
    ''' Reads rows from dbo.ViewModuleBillingNotifications2, which has the same column set as the
    ''' first view but its own row type.
    ''' </summary>
    Public ReadOnly Property ViewModuleBillingNotifications2_Alls() As Global.System.Data.Linq.Table(Of ViewModuleBillingNotifications2_All)
        Get
            Return Me.GetTable(Of ViewModuleBillingNotifications2_All)
        End Get
    End Property
End Class

'**********************************************************************************
'SubFeat_ClassFunctions_DC
'**********************************************************************************
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewModuleBillingNotifications1")> _
Public Class ViewModuleBillingNotifications1_All
    
    ''' <summary>
    ''' Row type for dbo.ViewModuleBillingNotifications1. It shares eight columns with the billing
    ''' history rows but has lHours in place of lPaymentStatus and dtInsertDate, so code written
    ''' against the history types does not carry over unchanged. It has no IsPrimaryKey column, so
    ''' the rows are read-only to LINQ to SQL.
    ''' </summary>
    Private _lOCID As Integer
    
    Private _lModuleID As Integer
    
    Private _szCompanyName As String
    
    Private _sPhone As String
    
    Private _szCity As String
    
    Private _sStateCode As String
    
    Private _lForwarderID As Integer
    
    ''' <summary>
    ''' Nullable Int, so a NULL in the view comes through as Nothing. Arithmetic on it needs a
    ''' HasValue check or a default first, because in VB Nothing + 1 yields Nothing.
    ''' </summary>
    Private _lHours As System.Nullable(Of Integer)
    
    Private _szEmail As String
    
    ''' <summary>
    ''' Holds defaults only, so lHours starts as Nothing and the Integer ids start at 0.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleID", DbType:="Int NOT NULL")>  _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set
            If ((Me._lModuleID = value)  _
                        = false) Then
                Me._lModuleID = value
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhone", DbType:="NVarChar(4000)")>  _
    Public Property sPhone() As String
        Get
            Return Me._sPhone
        End Get
        Set
            If (String.Equals(Me._sPhone, value) = false) Then
                Me._sPhone = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50)")>  _
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set
            If (String.Equals(Me._szCity, value) = false) Then
                Me._szCity = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=false)>  _
    Public Property sStateCode() As String
        Get
            Return Me._sStateCode
        End Get
        Set
            If (String.Equals(Me._sStateCode, value) = false) Then
                Me._sStateCode = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lForwarderID", DbType:="Int NOT NULL")>  _
    Public Property lForwarderID() As Integer
        Get
            Return Me._lForwarderID
        End Get
        Set
            If ((Me._lForwarderID = value)  _
                        = false) Then
                Me._lForwarderID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHours", DbType:="Int")>  _
    Public Property lHours() As System.Nullable(Of Integer)
        Get
            Return Me._lHours
        End Get
        Set
            ' Nullable.Equals treats 0 over Nothing as a change and assigns it, while Nothing over
            ' Nothing is skipped.
            If (Me._lHours.Equals(value) = false) Then
                Me._lHours = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmail", DbType:="NVarChar(MAX)")>  _
    Public Property szEmail() As String
        Get
            Return Me._szEmail
        End Get
        Set
            If (String.Equals(Me._szEmail, value) = false) Then
                Me._szEmail = value
            End If
        End Set
    End Property
End Class

'**********************************************************************************
'SubFeat_ClassFunctions_DC
'**********************************************************************************
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewModuleBillingNotifications2")> _
Public Class ViewModuleBillingNotifications2_All
    
    ''' <summary>
    ''' Has the same columns and field names as ViewModuleBillingNotifications1_All but maps
    ''' dbo.ViewModuleBillingNotifications2. With no shared base type, a column added to both views
    ''' must be added to each class.
    ''' </summary>
    Private _lOCID As Integer
    
    Private _lModuleID As Integer
    
    Private _szCompanyName As String
    
    Private _sPhone As String
    
    Private _szCity As String
    
    Private _sStateCode As String
    
    Private _lForwarderID As Integer
    
    ''' <summary>
    ''' Uses the same nullable Int mapping as lHours in the first notifications row type.
    ''' </summary>
    Private _lHours As System.Nullable(Of Integer)
    
    Private _szEmail As String
    
    ''' <summary>
    ''' Fields stay at their defaults until a query fills them.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleID", DbType:="Int NOT NULL")>  _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set
            If ((Me._lModuleID = value)  _
                        = false) Then
                Me._lModuleID = value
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sPhone", DbType:="NVarChar(4000)")>  _
    Public Property sPhone() As String
        Get
            Return Me._sPhone
        End Get
        Set
            If (String.Equals(Me._sPhone, value) = false) Then
                Me._sPhone = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCity", DbType:="VarChar(50)")>  _
    Public Property szCity() As String
        Get
            Return Me._szCity
        End Get
        Set
            If (String.Equals(Me._szCity, value) = false) Then
                Me._szCity = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sStateCode", DbType:="Char(2) NOT NULL", CanBeNull:=false)>  _
    Public Property sStateCode() As String
        Get
            Return Me._sStateCode
        End Get
        Set
            If (String.Equals(Me._sStateCode, value) = false) Then
                Me._sStateCode = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lForwarderID", DbType:="Int NOT NULL")>  _
    Public Property lForwarderID() As Integer
        Get
            Return Me._lForwarderID
        End Get
        Set
            If ((Me._lForwarderID = value)  _
                        = false) Then
                Me._lForwarderID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHours", DbType:="Int")>  _
    Public Property lHours() As System.Nullable(Of Integer)
        Get
            Return Me._lHours
        End Get
        Set
            If (Me._lHours.Equals(value) = false) Then
                Me._lHours = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szEmail", DbType:="NVarChar(MAX)")>  _
    Public Property szEmail() As String
        Get
            Return Me._szEmail
        End Get
        Set
            If (String.Equals(Me._szEmail, value) = false) Then
                Me._szEmail = value
            End If
        End Set
    End Property
End Class

'**********************************************************************************
'SubFeat_ClassFunctions_DC
'**********************************************************************************
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class Feat_ModuleCompany_DCDataContext
    Inherits Global.System.Data.Linq.DataContext
    
    ''' <summary>
    ''' Shared across all instances of this context, so the attribute model for its six table types
    ''' is built once and reused.
    ''' </summary>
    Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()
    
    Public Sub New()
        ' Defaults to BrivaNoConnectionString, while the two notification contexts default to
        ' BrivaNo_TestConnectionString settings. A context made with New() here can read a
        ' different database from them.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Passing the same connection string to each context in this file makes them all read one
    ''' database.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The context works over the caller's connection object instead of one built from settings.
    ''' </summary>
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The parameter shadows the shared mappingSource field, so the caller's mapping source is
    ''' used.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As Global.System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Each accessor calls GetTable(Of T) for its row type. The returned Table is a query source,
    ''' and no database access happens until a query over it is enumerated.
    ''' </summary>
    Public ReadOnly Property tblModuleCompany_Lists() As Global.System.Data.Linq.Table(Of tblModuleCompany_List)
        Get
            Return Me.GetTable(Of tblModuleCompany_List)
        End Get
    End Property
    
    Public ReadOnly Property tblModuleCompanyAccess_Lists() As Global.System.Data.Linq.Table(Of tblModuleCompanyAccess_List)
        Get
            Return Me.GetTable(Of tblModuleCompanyAccess_List)
        End Get
    End Property
    
    ''' <summary>
    ''' Returns the table for ViewModuleCompanyAccess_List rows, whose mapping comes from the
    ''' attributes on that type.
    ''' </summary>
    Public ReadOnly Property ViewModuleCompanyAccess_Lists() As Global.System.Data.Linq.Table(Of ViewModuleCompanyAccess_List)
        Get
            Return Me.GetTable(Of ViewModuleCompanyAccess_List)
        End Get
    End Property
    
    Public ReadOnly Property ViewModuleCompanyAccess_Alls() As Global.System.Data.Linq.Table(Of ViewModuleCompanyAccess_All)
        Get
            Return Me.GetTable(Of ViewModuleCompanyAccess_All)
        End Get
    End Property
    
    Public ReadOnly Property tblModuleCompanyAccess_Alls() As Global.System.Data.Linq.Table(Of tblModuleCompanyAccess_All)
        Get
            Return Me.GetTable(Of tblModuleCompanyAccess_All)
        End Get
    End Property
    
    ''' <summary>
    ''' Last of the six table accessors. The property itself is read-only, but what can be written
    ''' through the returned table depends on the mapping of tblModuleCompany_All.
    ''' </summary>
    Public ReadOnly Property tblModuleCompany_Alls() As Global.System.Data.Linq.Table(Of tblModuleCompany_All)
        Get
            Return Me.GetTable(Of tblModuleCompany_All)
        End Get
    End Property
End Class

#End Region

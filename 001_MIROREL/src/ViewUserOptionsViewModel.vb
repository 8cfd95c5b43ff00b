' Defines two LINQ to SQL contexts over user-option views and the entity shapes they return.
' ViewUserOptions_DCDataContext exposes rows of dbo.viewUserOptions as viewUserOption_All.
' ViewUserOptionsCompany_DCDataContext exposes dbo.viewUserOptionsCompany both as a full shape and
' as a four-column shape. Each context class keeps its own shared AttributeMappingSource, and a
' query fills each entity through its Storage fields when enumerated. No shape maps a primary key,
' so SubmitChanges treats every result as read-only.
Imports System.Data.Linq.Mapping

''' <summary>
''' The attribute says BrivaNo_Test, but the default constructor connects through
''' BrivaNoConnectionString. The catalog in that connection string decides which database is read.
''' </summary>
<Database(Name:="BrivaNo_Test")> _
Public Class ViewUserOptions_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Shared across instances of this class only. ViewUserOptionsCompany_DCDataContext holds a
    ''' separate one, so each class builds its attribute model once.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' Uses the same BrivaNoConnectionString setting as ViewUserOptionsCompany_DCDataContext. Both
    ''' contexts reach the same database unless a caller passes a connection.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)

    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)

    End Sub

    ''' <summary>
    ''' Wraps a connection the caller created, which lets other contexts or ADO.NET code use the
    ''' same one.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)

    End Sub

    ''' <summary>
    ''' The mappingSource parameter shadows the shared field, so this overload and the next use the
    ''' caller's mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub

    ''' <summary>
    ''' Returns a queryable Table. No SQL runs until a query built on it is enumerated.
    ''' </summary>
    Public ReadOnly Property viewUserOption_Alls() As System.Data.Linq.Table(Of viewUserOption_All)
        Get
            Return Me.GetTable(Of viewUserOption_All)()
        End Get
    End Property

End Class

''' <summary>
''' All six mapped columns are NOT NULL, so no property here is Nullable, and a row can never yield
''' Nothing for an Integer or Byte.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewUserOptions")> _
Public Class viewUserOption_All

    Private _lUserOptionsMasterID As Integer

    Private _lUsersID As Integer

    Private _lUserOptionsDetailID As Integer

    Private _lUserOptionsTypeID As Integer

    Private _szUserOptionsTypeName As String

    ''' <summary>
    ''' TinyInt arrives as a Byte rather than a Boolean. Query filters must compare it with a
    ''' numeric value, and any of 0 to 255 can come back.
    ''' </summary>
    Private _bytOptionEnabled As Byte

    Public Sub New()
        MyBase.New()

    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsMasterID", DbType:="Int NOT NULL")> _
    Public Property lUserOptionsMasterID() As Integer
        Get
            Return Me._lUserOptionsMasterID
        End Get
        Set(ByVal value As Integer)
            ' The check only avoids rewriting an equal value. There is no change notification, so
            ' the outcome is the same either way.
            If ((Me._lUserOptionsMasterID = value) = False) Then
                Me._lUserOptionsMasterID = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")> _
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUsersID = value) = False) Then
                Me._lUsersID = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsDetailID", DbType:="Int NOT NULL")> _
    Public Property lUserOptionsDetailID() As Integer
        Get
            Return Me._lUserOptionsDetailID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserOptionsDetailID = value) = False) Then
                Me._lUserOptionsDetailID = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsTypeID", DbType:="Int NOT NULL")> _
    Public Property lUserOptionsTypeID() As Integer
        Get
            Return Me._lUserOptionsTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserOptionsTypeID = value) = False) Then
                Me._lUserOptionsTypeID = value

            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared NOT NULL with CanBeNull:=False here. The same-named column in
    ''' viewUserOptionsCompany_ALL is mapped as nullable.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUserOptionsTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szUserOptionsTypeName() As String
        Get
            Return Me._szUserOptionsTypeName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals overload compares ordinally and accepts Nothing on either
            ' side.
            If (String.Equals(Me._szUserOptionsTypeName, value) = False) Then
                Me._szUserOptionsTypeName = value

            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytOptionEnabled", DbType:="TinyInt NOT NULL")> _
    Public Property bytOptionEnabled() As Byte
        Get
            Return Me._bytOptionEnabled
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytOptionEnabled = value) = False) Then
                Me._bytOptionEnabled = value

            End If
        End Set
    End Property

End Class


''' <summary>
''' Exposes one view through two entity shapes, so callers choose how many columns a query selects.
''' </summary>
<Database(Name:="BrivaNo_Test")> _
Public Class ViewUserOptionsCompany_DCDataContext
    Inherits System.Data.Linq.DataContext

    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()

    ''' <summary>
    ''' Reads the same BrivaNoConnectionString setting as ViewUserOptions_DCDataContext.
    ''' </summary>
    Public Sub New()
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)

    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)

    End Sub

    ''' <summary>
    ''' As in the other contexts, the parameter shadows the shared mappingSource field, so the
    ''' caller's mapping wins.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)

    End Sub

    ''' <summary>
    ''' Full shape of dbo.viewUserOptionsCompany. Enumerating a query on it selects all eight mapped
    ''' columns.
    ''' </summary>
    Public ReadOnly Property viewUserOptionsCompany_ALLs() As System.Data.Linq.Table(Of viewUserOptionsCompany_ALL)
        Get
            Return Me.GetTable(Of viewUserOptionsCompany_ALL)()
        End Get
    End Property

    ''' <summary>
    ''' Narrow shape of the same view. The generated SELECT lists only its four columns.
    ''' </summary>
    Public ReadOnly Property viewUserOptionsCompany_Lists() As System.Data.Linq.Table(Of viewUserOptionsCompany_List)
        Get
            Return Me.GetTable(Of viewUserOptionsCompany_List)()
        End Get
    End Property
End Class

''' <summary>
''' Carries the six columns of viewUserOption_All plus lOCID and lOLID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewUserOptionsCompany")> _
Public Class viewUserOptionsCompany_ALL

    Private _lUserOptionsMasterID As Integer

    Private _lUsersID As Integer

    Private _lUserOptionsDetailID As Integer

    Private _lUserOptionsTypeID As Integer

    Private _szUserOptionsTypeName As String

    Private _bytOptionEnabled As Byte

    Private _lOCID As Integer

    Private _lOLID As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsMasterID", DbType:="Int NOT NULL")> _
    Public Property lUserOptionsMasterID() As Integer
        Get
            Return Me._lUserOptionsMasterID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserOptionsMasterID = value) = False) Then
                Me._lUserOptionsMasterID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")> _
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUsersID = value) = False) Then
                Me._lUsersID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsDetailID", DbType:="Int NOT NULL")> _
    Public Property lUserOptionsDetailID() As Integer
        Get
            Return Me._lUserOptionsDetailID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserOptionsDetailID = value) = False) Then
                Me._lUserOptionsDetailID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsTypeID", DbType:="Int NOT NULL")> _
    Public Property lUserOptionsTypeID() As Integer
        Get
            Return Me._lUserOptionsTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserOptionsTypeID = value) = False) Then
                Me._lUserOptionsTypeID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike viewUserOption_All, this mapping allows NULL. Code copying the name between the two
    ''' shapes can receive Nothing here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUserOptionsTypeName", DbType:="VarChar(50)")> _
    Public Property szUserOptionsTypeName() As String
        Get
            Return Me._szUserOptionsTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szUserOptionsTypeName, value) = False) Then
                Me._szUserOptionsTypeName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytOptionEnabled", DbType:="TinyInt NOT NULL")> _
    Public Property bytOptionEnabled() As Byte
        Get
            Return Me._bytOptionEnabled
        End Get
        Set(ByVal value As Byte)
            ' Byte comparison. Assigning the same number again leaves the field untouched.
            If ((Me._bytOptionEnabled = value) = False) Then
                Me._bytOptionEnabled = value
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

End Class

''' <summary>
''' Maps no user or detail column, so rows that differ only in unmapped columns come back as
''' identical-looking objects. With no key mapped, LINQ to SQL does not merge them; applying
''' Distinct in the query collapses them to one per combination.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewUserOptionsCompany")> _
Public Class viewUserOptionsCompany_List

    Private _lUserOptionsTypeID As Integer

    Private _szUserOptionsTypeName As String

    Private _bytOptionEnabled As Byte

    Private _lOCID As Integer


    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserOptionsTypeID", DbType:="Int NOT NULL")> _
    Public Property lUserOptionsTypeID() As Integer
        Get
            Return Me._lUserOptionsTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserOptionsTypeID = value) = False) Then
                Me._lUserOptionsTypeID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szUserOptionsTypeName", DbType:="VarChar(50)")> _
    Public Property szUserOptionsTypeName() As String
        Get
            Return Me._szUserOptionsTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szUserOptionsTypeName, value) = False) Then
                Me._szUserOptionsTypeName = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytOptionEnabled", DbType:="TinyInt NOT NULL")> _
    Public Property bytOptionEnabled() As Byte
        Get
            Return Me._bytOptionEnabled
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytOptionEnabled = value) = False) Then
                Me._bytOptionEnabled = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Int NOT NULL, so it is never Nothing. Rows with lOCID 0 are still returned as
            ' ordinary rows.
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Maps rows of the database view dbo.viewSkipVendorList to viewSkipVendorList objects through a
''' LINQ to SQL DataContext; each row carries a company ID, a company name and lOCID. A caller
''' creates the context and queries the viewSkipVendorLists table. SQL runs when the query is
''' enumerated, and each row is materialized by writing column values straight into the private
''' fields named as Storage. No column is marked as a primary key, so LINQ to SQL treats these rows
''' as read-only.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ViewSkipVendorList_DCDataContext
	Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' One attribute-based mapping source is shared by all instances, so the model is read from the
    ''' attributes once and then reused.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource()

	Public Sub New()
        ' Unlike ViewStorageLotLocation_RC_DCDataContext, the parameterless constructor uses
        ' BrivaNoConnectionString, which decides the database actually queried.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' The parameter shadows the shared field, so the supplied mapping replaces the attribute-based
    ''' one for this instance.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property viewSkipVendorLists() As System.Data.Linq.Table(Of viewSkipVendorList)
        Get
            ' Returns a queryable table; nothing reaches the database until a query over it is
            ' enumerated.
            Return Me.GetTable(Of viewSkipVendorList)()
        End Get
    End Property

End Class

<global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.viewSkipVendorList")> _
Public Class viewSkipVendorList

    Private _lCompanyID As Integer
    Private _szCompanyName As String
    Private _lOCID As Integer

    Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")> _
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set(ByVal value As Integer)
            ' Stores the value only when it differs; because nothing else happens on a change,
            ' assigning 12 over 12 leaves the object exactly as it was.
            If ((Me._lCompanyID = value) = False) Then
                Me._lCompanyID = value
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szCompanyName() As String
        Get
            Return Me._szCompanyName
        End Get
        Set(ByVal value As String)
            ' Ordinal, case-sensitive comparison in which two Nothing values count as equal, so
            ' only a real change is stored.
            If (String.Equals(Me._szCompanyName, value) = False) Then
                Me._szCompanyName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain Integer for a NOT NULL column, so an object created in code holds 0 until it is
    ''' assigned.
    ''' </summary>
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

End Class

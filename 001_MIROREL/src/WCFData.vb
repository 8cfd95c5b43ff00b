' LINQ to SQL mapping classes. Two of them map rows of the dbo.tblClientHold table, and a
' DataContext opens a connection and exposes three company entity tables. Every entity property
' reads and writes the private field named in its Storage argument. A setter raises
' PropertyChanging before the assignment and PropertyChanged after it, and only when the new value
' differs from the stored one, which is how the DataContext's change tracker learns which rows to
' update on SubmitChanges. tblClientHold_All carries fourteen columns, while tblClientHold_Count
' maps just four columns of the same table for lighter queries.
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.HttpContext
Imports System.Security.Cryptography
Imports System.Web
Imports System.Net.Dns
Imports AODL
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Web.UI.Page
Imports System.Xml
Imports BCSDataAccess
Imports System.ComponentModel

Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports TwilioSMS
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports HelperLibrary

#Region "ClientData"
''' <summary>
''' Maps one tblClientHold row with all fourteen columns. IsPrimaryKey on sClientHoldID makes that
''' column the identity the DataContext uses to cache objects and to build the WHERE clause for
''' updates and deletes.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblClientHold")> _
Public Class tblClientHold_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _sClientHoldID As String

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable because the column is declared Int without NOT NULL, so Nothing here is written and
    ''' read as SQL NULL.
    ''' </summary>
    Private _lORID As Nullable(Of Integer)

    Private _lOLID As Integer

    Private _sAssignmentID As String

    ''' <summary>
    ''' A plain Date, not Nullable, so a new object holds Date.MinValue (year 1) until it is set.
    ''' That value lies below the SQL DateTime minimum of 1753, so an insert fails unless this
    ''' property is assigned first.
    ''' </summary>
    Private _dtExpirationDate As Date

    Private _lCurrentClientHold As Integer

    Private _szHoldReason As String

    Private _dtLastSyncDate As Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Nullable(Of Date)

    ''' <summary>
    ''' SmallInt without IsVersion, so LINQ to SQL treats it as an ordinary column and never
    ''' increments it.
    ''' </summary>
    Private _iConcurrencyID As Nullable(Of Short)

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' raise. Listeners are told that something is about to change but not which property, and no
    ''' allocation happens per set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sClientHoldID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sClientHoldID() As String
        Get
            Return Me._sClientHoldID
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side. Nothing against Nothing
            ' counts as equal, so no events are raised. Nothing against "" counts as different, so
            ' assigning "" to a fresh object does raise both events.
            If (String.Equals(Me._sClientHoldID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sClientHoldID = value
                Me.SendPropertyChanged("sClientHoldID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer comparison. With 5 stored, setting 5 again skips the events entirely,
            ' so the row is not marked dirty.
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal and otherwise compares the inner
            ' values. With Nothing stored, setting 7 is unequal, so the change is announced.
            ' Setting Nothing again is equal, so it is ignored.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtExpirationDate", DbType:="DateTime NOT NULL")> _
    Public Property dtExpirationDate() As Date
        Get
            Return Me._dtExpirationDate
        End Get
        Set(ByVal value As Date)
            ' Date.Compare looks only at ticks, not DateTimeKind. A value with the same ticks but
            ' a different Kind is therefore not seen as a change and is never written back.
            If (Date.Compare(Me._dtExpirationDate, value) <> 0) Then
                Me.SendPropertyChanging()
                Me._dtExpirationDate = value
                Me.SendPropertyChanged("dtExpirationDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCurrentClientHold", DbType:="Int NOT NULL")> _
    Public Property lCurrentClientHold() As Integer
        Get
            Return Me._lCurrentClientHold
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCurrentClientHold = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lCurrentClientHold = value
                Me.SendPropertyChanged("lCurrentClientHold")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The 1024-character limit and the NOT NULL rule come only from the column attribute. The
    ''' setter enforces neither, so an over-long or Nothing reason surfaces as a database error at
    ''' submit time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szHoldReason", DbType:="VarChar(1024) NOT NULL", CanBeNull:=False)> _
    Public Property szHoldReason() As String
        Get
            Return Me._szHoldReason
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szHoldReason, value) = False) Then
                Me.SendPropertyChanging()
                Me._szHoldReason = value
                Me.SendPropertyChanged("szHoldReason")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Called by every setter just before its field is overwritten, so a listener can snapshot the
    ''' old state. PropertyChangingEvent is the hidden delegate field Visual Basic generates for the
    ''' event. Until a handler is attached, for example before the DataContext starts tracking the
    ''' object, the raise is skipped.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, a fresh args object carrying the exact property name is built on
    ''' each raise. Listeners can then tell which column changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

''' <summary>
''' Maps the same dbo.tblClientHold table but declares only four columns, so queries over this type
''' select just these. It keeps the same primary key, so identity caching still works per row.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblClientHold")> _
Public Class tblClientHold_Count
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _sClientHoldID As String

    Private _lOCID As Integer

    Private _sAssignmentID As String

    Private _lCurrentClientHold As Integer

    ''' <summary>
    ''' A separate shared instance from the one in tblClientHold_All, serving the same purpose for
    ''' this class's setters.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same Char(36) key mapping as the full class. Rows loaded through either type therefore share
    ''' key values, though each type is tracked separately.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sClientHoldID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)> _
    Public Property sClientHoldID() As String
        Get
            Return Me._sClientHoldID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sClientHoldID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sClientHoldID = value
                Me.SendPropertyChanged("sClientHoldID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sAssignmentID, value) = False) Then
                Me.SendPropertyChanging()
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCurrentClientHold", DbType:="Int NOT NULL")> _
    Public Property lCurrentClientHold() As Integer
        Get
            Return Me._lCurrentClientHold
        End Get
        Set(ByVal value As Integer)
            ' Same unchanged-value shortcut as the other integer setters: an equal value raises no
            ' events.
            If ((Me._lCurrentClientHold = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lCurrentClientHold = value
                Me.SendPropertyChanged("lCurrentClientHold")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as in tblClientHold_All. It is called before each field write and raised only
    ''' when a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

''' <summary>
''' DataContext for the named database. The DatabaseAttribute name matters when the context creates
''' or names the database, while the connection string chooses the server to talk to.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class Company_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' Built once and shared by every context instance. An AttributeMappingSource reads the Table
    ''' and Column attributes on the entity classes and caches the resulting model, so that
    ''' reflection is not repeated per context.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' The parameterless form takes its connection string from the application settings, so
        ' changing that setting redirects every context created this way.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Here the mappingSource parameter shadows the shared field, so the caller's mapping is used
    ''' instead of the attribute-based one.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Same override as the string form, but reuses an existing connection object supplied by the
    ''' caller instead of opening one from a string.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' GetTable returns the queryable table for the entity type. Queries composed on it run only
    ''' when enumerated, and objects they return are tracked by this context.
    ''' </summary>
    Public ReadOnly Property tblCompany_ALLs() As System.Data.Linq.Table(Of tblCompany_ALL)
        Get
            Return Me.GetTable(Of tblCompany_ALL)()
        End Get
    End Property

    ''' <summary>
    ''' Same GetTable pattern for the list-box entity. Its rows are tracked by this context like any
    ''' other.
    ''' </summary>
    Public ReadOnly Property tblCompany_ListBoxes() As System.Data.Linq.Table(Of tblCompany_ListBox)
        Get
            Return Me.GetTable(Of tblCompany_ListBox)()
        End Get
    End Property

    ''' <summary>
    ''' Same GetTable pattern for the company-restriction entity. SubmitChanges on this context
    ''' writes any edits made to its tracked rows.
    ''' </summary>
    Public ReadOnly Property tblCompany_CompanyRestrictions() As System.Data.Linq.Table(Of tblCompany_CompanyRestriction)
        Get
            Return Me.GetTable(Of tblCompany_CompanyRestriction)()
        End Get
    End Property
End Class

#End Region

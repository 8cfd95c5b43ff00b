' Maps module-per-location data to LINQ to SQL through two classes: a read shape over the view
' dbo.viewModuleLocation and a full entity over the table dbo.tblModuleLocation. The view class
' raises no change events and declares no primary key, so LINQ to SQL can materialize it from
' queries but can't insert, update or delete through it. The table class uses the
' compare-then-notify setter: only a differing value raises PropertyChanging, stores the field and
' raises PropertyChanged, which lets a listening DataContext capture the original state first. Its
' key is an identity column that the database assigns and LINQ to SQL copies back after insert.
Imports Microsoft.VisualBasic
Imports System.Data.Linq.Mapping

''' <summary>
''' Mirrors several of the table's columns and adds szLocationName. It implements no change
''' interfaces, so a DataContext gets no notifications from it.
''' </summary>
<Table(Name:="dbo.viewModuleLocation")> _
Public Class viewModuleLocation_All

#Region "Class Member Declarations"
    ''' <summary>
    ''' In VB an As clause applies to every name before it, so _lOCID, _lModuleID and
    ''' _lCompanyLocationID are all Integer. Only _lTotalUsers is Nullable(Of Integer), because its
    ''' column allows NULL.
    ''' </summary>
    Private _szLocationName As String, _lOCID, _lModuleID, _lCompanyLocationID As Integer, _lTotalUsers As Nullable(Of Integer), _bytActivated As Byte
#End Region

    <Column(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            ' The check only decides whether to assign, and no events follow either way.
            If (String.Equals(Me._szLocationName, value) = False) Then
                Me._szLocationName = value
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

    <Column(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleID = value) = False) Then
                Me._lModuleID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")> _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyLocationID = value) = False) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable because the view's column allows NULL, so a row without a value reads back as
    ''' Nothing rather than 0.
    ''' </summary>
    <Column(Storage:="_lTotalUsers", DbType:="Int")> _
    Public Property lTotalUsers() As Nullable(Of Integer)
        Get
            Return Me._lTotalUsers
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any number, so going from Nothing to 0 counts as a change.
            If (Me._lTotalUsers.Equals(value) = False) Then
                Me._lTotalUsers = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to Byte, so values run from 0 to 255.
    ''' </summary>
    <Column(Storage:="_bytActivated", DbType:="TinyInt NOT NULL")> _
    Public Property bytActivated() As Byte
        Get
            Return Me._bytActivated
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytActivated = value) = False) Then
                Me._bytActivated = value
            End If
        End Set
    End Property

End Class

<Table(Name:="dbo.tblModuleLocation")> _
Public Class tblModuleLocation_All
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged

#Region "Class Member Declarations"
    ''' <summary>
    ''' Each As clause covers every preceding name, which gives six Integer IDs, three Nullable(Of
    ''' Integer) fields, five Nullable(Of DateTime) dates, two Strings and a Nullable(Of Short).
    ''' NULL-allowing columns get Nullable fields and NOT NULL columns get plain value types.
    ''' </summary>
    Private _lModuleLocationID, _lOCID, _lOLID, _lModuleID, _lCompanyLocationID, _lBillingCycle As Integer, _lTotalUsers, _lORID, _lModuleCompanyTypeID As Nullable(Of Integer), _dtActivationDate, _dtRenewalDate, _dtLastSyncDate, _dtInsertDate, _dtLastUpdateDate As _
        Nullable(Of DateTime), _szInsertID, _szLastUpdateID As String, _iConcurrencyID As Nullable(Of Short)
    ''' <summary>
    ''' Declared on its own line but follows the same rule: the column is a NOT NULL TinyInt, so the
    ''' field is a plain Byte.
    ''' </summary>
    Private _bytActivated As Byte
#End Region

    ''' <summary>
    ''' With IDENTITY and IsDbGenerated, the database assigns this key on insert and LINQ to SQL
    ''' leaves the column out of the INSERT. AutoSync.OnInsert then copies the new value into the
    ''' field after SubmitChanges, so a new instance holds 0 until then unless set.
    ''' </summary>
    <Column(Storage:="_lModuleLocationID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lModuleLocationID() As Integer
        Get
            Return Me._lModuleLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleLocationID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleLocationID = value
                Me.SendPropertyChanged("lModuleLocationID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' lOCID, lOLID, lModuleID, lCompanyLocationID and lBillingCycle are NOT NULL Integers with no
    ''' default in this class, so a new entity inserts 0 for any of them the caller leaves unset.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter compares with Nullable Equals, so setting Nothing when the value is already
    ''' Nothing raises no events, while moving between Nothing and any number raises both.
    ''' </summary>
    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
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
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleID = value
                Me.SendPropertyChanged("lModuleID")
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyLocationID", DbType:="Int NOT NULL")> _
    Public Property lCompanyLocationID() As Integer
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lCompanyLocationID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyLocationID = value
                Me.SendPropertyChanged("lCompanyLocationID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTotalUsers", DbType:="Int")> _
    Public Property lTotalUsers() As Nullable(Of Integer)
        Get
            Return Me._lTotalUsers
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lTotalUsers.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lTotalUsers = value
                Me.SendPropertyChanged("lTotalUsers")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A non-nullable Byte, so a new row submits 0 unless it is set, and the range is 0 to 255.
    ''' </summary>
    <Column(Storage:="_bytActivated", DbType:="TinyInt NOT NULL")> _
    Public Property bytActivated() As Byte
        Get
            Return Me._bytActivated
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytActivated = value) = False) Then
                Me.SendPropertyChanging()
                Me._bytActivated = value
                Me.SendPropertyChanged("bytActivated")
            End If
        End Set
    End Property

    ''' <summary>
    ''' All five DateTime columns allow NULL, and nothing in this class fills them, so each stays
    ''' Nothing until a caller assigns a value.
    ''' </summary>
    <Column(Storage:="_dtActivationDate", DbType:="DateTime")> _
    Public Property dtActivationDate() As Nullable(Of Date)
        Get
            Return Me._dtActivationDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtActivationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtActivationDate = value
                Me.SendPropertyChanged("dtActivationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtRenewalDate", DbType:="DateTime")> _
    Public Property dtRenewalDate() As Nullable(Of Date)
        Get
            Return Me._dtRenewalDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._dtRenewalDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtRenewalDate = value
                Me.SendPropertyChanged("dtRenewalDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as a plain Integer, and the setter accepts any value with no check against other
    ''' tables.
    ''' </summary>
    <Column(Storage:="_lBillingCycle", DbType:="Int NOT NULL")> _
    Public Property lBillingCycle() As Integer
        Get
            Return Me._lBillingCycle
        End Get
        Set(ByVal value As Integer)
            If ((Me._lBillingCycle = value) = False) Then
                Me.SendPropertyChanging()
                Me._lBillingCycle = value
                Me.SendPropertyChanged("lBillingCycle")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Follows the same nullable pattern as the other dates, and assigning an identical timestamp
    ''' raises no events.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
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

    ''' <summary>
    ''' The comparison is case-sensitive, and the setter doesn't check length, so the 50-character
    ''' limit is enforced only by the database on submit.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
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

    ''' <summary>
    ''' Behaves like szInsertID: Nothing is accepted, and only an ordinal difference raises events.
    ''' </summary>
    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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

    ''' <summary>
    ''' The mapping sets neither IsVersion nor IsDbGenerated, so LINQ to SQL reads and writes this
    ''' SmallInt like any other nullable column, and any incrementing is left to callers.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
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
    ''' This last nullable column behaves like lORID: Nothing and a number compare unequal, so
    ''' switching between them raises both events.
    ''' </summary>
    <Column(Storage:="_lModuleCompanyTypeID", DbType:="Int")> _
    Public Property lModuleCompanyTypeID() As Nullable(Of Integer)
        Get
            Return Me._lModuleCompanyTypeID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._lModuleCompanyTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleCompanyTypeID = value
                Me.SendPropertyChanged("lModuleCompanyTypeID")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared across all instances of this class. Its empty name tells listeners that some property
    ''' is changing without saying which, so the property name appears only in PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Raised before the store so a listening DataContext can snapshot the original values, and
    ''' skipped when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the store with the property's name. It is Overridable, so a subclass can change
    ''' or extend the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class

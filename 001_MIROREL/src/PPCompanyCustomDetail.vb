' Maps rows of dbo.tblPPCompanyCustomDetail onto two LINQ to SQL entity classes: one carries
' thirteen columns, and the other carries only the key and the company column, so a query through
' the second reads just those two. Each property setter compares the incoming value with its
' field. Only when they differ does it raise PropertyChanging, store the value, and then raise
' PropertyChanged with the property name. That order lets a change tracker subscribed to
' PropertyChanging copy the old values before the field moves.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
''' <summary>
''' A new instance starts with Nothing in its strings and 0 in its integers. The key and the four
''' NOT NULL string columns must be assigned before an insert, because the database refuses a NULL
''' there, while the integer columns silently go in as 0.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblPPCompanyCustomDetail")>
Public Class tblPPCompanyCustomDetail_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise
    ''' on every object of this class, which avoids an allocation per set. Listeners therefore
    ''' cannot tell from it which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _sCustomPPInfoDetailID As String

    Private _lCompanyID As Integer

    Private _szPPTitle As String

    Private _szPPStorageFee As String

    Private _szPPDescription As String

    Private _szPPRemovalFee As String

    Private _lHeldForDays As Integer

    Private _dtLastSyncDate As Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Nullable(Of Date)

    Private _iConcurrencyID As Nullable(Of Short)


    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' Char(36) is fixed width: SQL Server pads a shorter value with trailing spaces. A key stored
    ''' as "A1" reads back as "A1" plus 34 spaces, and it no longer matches the unpadded string
    ''' under the ordinal comparison in the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCustomPPInfoDetailID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sCustomPPInfoDetailID() As String
        Get
            Return Me._sCustomPPInfoDetailID
        End Get
        Set(value As String)
            ' Shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
            ' side. Nothing to Nothing is no change, Nothing to "" is a change, and "abc" to "ABC"
            ' is a change that raises both events.
            If (Not String.Equals(Me._sCustomPPInfoDetailID, value)) Then
                ' Must run before the assignment, so that a tracker listening here still sees the
                ' old value and keeps it as the original for the update's WHERE clause. Raising it
                ' after the store would record the new value as the original.
                Me.SendPropertyChanging()
                Me._sCustomPPInfoDetailID = value
                Me.SendPropertyChanged("sCustomPPInfoDetailID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set(value As Integer)
            ' This is plain integer inequality. A new instance holds 0, and the Int NOT NULL
            ' column accepts that 0 on insert, unlike an unset string.
            If ((Me._lCompanyID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPTitle", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szPPTitle() As String
        Get
            Return Me._szPPTitle
        End Get
        Set(value As String)
            If (Not String.Equals(Me._szPPTitle, value)) Then
                Me.SendPropertyChanging()
                Me._szPPTitle = value
                Me.SendPropertyChanged("szPPTitle")
            End If
        End Set
    End Property


    ''' <summary>
    ''' The fee is kept as text of up to 50 characters, with no parsing or numeric check here. Only
    ''' the database enforces the length, at submit time, where a 51-character value fails.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPStorageFee", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szPPStorageFee() As String
        Get
            Return Me._szPPStorageFee
        End Get
        Set(value As String)
            If (Not String.Equals(Me._szPPStorageFee, value)) Then
                Me.SendPropertyChanging()
                Me._szPPStorageFee = value
                Me.SendPropertyChanged("szPPStorageFee")
            End If
        End Set
    End Property


    ''' <summary>
    ''' At 1024 characters this is the widest column, and as with the other VarChar columns the
    ''' setter neither trims nor checks length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPDescription", DbType:="VarChar(1024) NOT NULL", CanBeNull:=False)>
    Public Property szPPDescription() As String
        Get
            Return Me._szPPDescription
        End Get
        Set(value As String)
            If (Not String.Equals(Me._szPPDescription, value)) Then
                Me.SendPropertyChanging()
                Me._szPPDescription = value
                Me.SendPropertyChanged("szPPDescription")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPPRemovalFee", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szPPRemovalFee() As String
        Get
            Return Me._szPPRemovalFee
        End Get
        Set(value As String)
            If (Not String.Equals(Me._szPPRemovalFee, value)) Then
                Me.SendPropertyChanging()
                Me._szPPRemovalFee = value
                Me.SendPropertyChanged("szPPRemovalFee")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lHeldForDays", DbType:="Int NOT NULL")>
    Public Property lHeldForDays() As Integer
        Get
            Return Me._lHeldForDays
        End Get
        Set(value As Integer)
            If ((Me._lHeldForDays = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lHeldForDays = value
                Me.SendPropertyChanged("lHeldForDays")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Nullable DateTime, so a new instance writes NULL rather than Date.MinValue, which lies
    ''' outside the range SQL datetime accepts.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As Nullable(Of Date))
            ' Nullable(Of Date).Equals treats two Nothings as equal and Nothing against any date
            ' as unequal. Between two dates it compares ticks only, so the same tick count with
            ' another DateTimeKind raises no events.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Up to 30 characters and nullable, narrower than the 50-character NOT NULL audit columns in
    ''' tblPreCloseAssignment_Talvedex. A value that fits there may not fit here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (Not String.Equals(Me._szInsertID, value)) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (Not String.Equals(Me._szLastUpdateID, value)) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Nullable SmallInt with no IsVersion flag, so neither this class nor LINQ to SQL increments
    ''' it. It changes only when assigned, within -32768 to 32767.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Overridable, so a subclass can add behavior before each change. It raises only when a
    ''' handler is attached, so with no subscriber a set costs just the comparison and the store.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notice, it builds fresh arguments each time, so handlers receive the
    ''' exact name passed by the setter. Those names are literals and must be edited by hand if a
    ''' property is renamed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' A second mapping of the same table, limited to the key and lCompanyID. Selecting through it
''' reads only these columns, and an update or delete through it checks only these two original
''' values.
''' </summary>
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblPPCompanyCustomDetail")>
Public Class tblPPCompanyCustomDetail_Count
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _sCustomPPInfoDetailID As String

    Private _lCompanyID As Integer


    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' Same Char(36) key, with the same space-padding behavior on shorter values, as the fuller
    ''' class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sCustomPPInfoDetailID", DbType:="Char(36) NOT NULL", CanBeNull:=False, IsPrimaryKey:=True)>
    Public Property sCustomPPInfoDetailID() As String
        Get
            Return Me._sCustomPPInfoDetailID
        End Get
        Set(value As String)
            If (Not String.Equals(Me._sCustomPPInfoDetailID, value)) Then
                Me.SendPropertyChanging()
                Me._sCustomPPInfoDetailID = value
                Me.SendPropertyChanged("sCustomPPInfoDetailID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int NOT NULL")>
    Public Property lCompanyID() As Integer
        Get
            Return Me._lCompanyID
        End Get
        Set(value As Integer)
            If ((Me._lCompanyID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lCompanyID = value
                Me.SendPropertyChanged("lCompanyID")
            End If
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

' Maps rows of the database table dbo.tblValidSourceCode to objects for LINQ to SQL, using two
' entity classes. The first class carries every column, and the second maps only the key, partner,
' code and description columns. Both use the same setter pattern. A setter compares the new value
' with the stored field and does nothing when they are equal. Otherwise it raises
' PropertyChanging, assigns the field, then raises PropertyChanged with the property's name, so a
' DataContext tracking the entity can take its snapshot before the value changes.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' Auto generated class by LINQ to SQL.
''' </summary>
<Table(Name:="dbo.tblValidSourceCode")>  _
Public Class tblValidSourceCode_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every changing notification from every object of this class.
    ''' Because its property name is empty, listeners learn that the object is about to change but
    ''' not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lSourceCodeID As Integer

    Private _lintegrationPartnerID As Integer

    Private _lOriginSourceCode As String

    Private _szSourceCodeDescription As String

    Private _iSequence As Short

    ''' <summary>
    ''' Nullable dates let database NULLs in the DateTime columns round-trip as Nothing instead of a
    ''' default date.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' No column attribute in this class marks this member as a version member, so LINQ to SQL
    ''' reads and writes it like any other column.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' VB creates a hidden backing field for each event, named PropertyChangingEvent and
    ''' PropertyChangedEvent. The two Send methods test those fields.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The database generates the key, so it is left out of INSERT statements. AutoSync.OnInsert
    ''' reads the generated value back into _lSourceCodeID after the insert, so a new object holds 0
    ''' until changes are submitted.
    ''' </summary>
    <Column(Storage:="_lSourceCodeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=true)>  _
    Public Property lSourceCodeID() As Integer
        Get
            Return Me._lSourceCodeID
        End Get
        Set(ByVal value As Integer)
            ' Setting the current value, for example assigning 7 when the key is already 7, raises
            ' no events and changes nothing, so the entity is not marked as modified.
            If ((Me._lSourceCodeID = value)  _
                  = false) Then
                Me.SendPropertyChanging
                Me._lSourceCodeID = value
                Me.SendPropertyChanged("lSourceCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lintegrationPartnerID", DbType:="Int NOT NULL")>  _
    Public Property lintegrationPartnerID() As Integer
        Get
            Return Me._lintegrationPartnerID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lintegrationPartnerID = value)  _
                  = false) Then
                Me.SendPropertyChanging
                Me._lintegrationPartnerID = value
                Me.SendPropertyChanged("lintegrationPartnerID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapping forbids NULL for this column. The setter still accepts Nothing, and the database
    ''' rejects it only when changes are submitted.
    ''' </summary>
    <Column(Storage:="_lOriginSourceCode", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property lOriginSourceCode() As String
        Get
            Return Me._lOriginSourceCode
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals handles Nothing on either side: Nothing equals Nothing, and
            ' Nothing differs from an empty string. The comparison is ordinal and case-sensitive,
            ' so changing "abc" to "ABC" counts as a change.
            If (String.Equals(Me._lOriginSourceCode, value) = false) Then
                Me.SendPropertyChanging
                Me._lOriginSourceCode = value
                Me.SendPropertyChanged("lOriginSourceCode")
            End If
        End Set
    End Property

    <Column(Storage:="_szSourceCodeDescription", DbType:="VarChar(1024)")>  _
    Public Property szSourceCodeDescription() As String
        Get
            Return Me._szSourceCodeDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szSourceCodeDescription, value) = false) Then
                Me.SendPropertyChanging
                Me._szSourceCodeDescription = value
                Me.SendPropertyChanged("szSourceCodeDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is SmallInt, so values must fit Short, from -32768 to 32767.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value)  _
                  = false) Then
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date).Equals treats two Nothing values as equal. Nothing compared with
            ' any date, or two different dates, counts as a change and raises both events.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = false) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' The same Nullable comparison applies here: going from Nothing to 0 is a change, even
            ' though 0 is the default Short.
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raises the changing notification only when a handler is attached. Every setter calls this
    ''' before it assigns, which lets a tracker copy the original values first. It is Overridable,
    ''' so a derived class can extend or replace the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, each call builds new event arguments that carry the name
    ''' of the property that just changed, so listeners can tell which member to refresh.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps the same table and primary key as the full class, so both describe the same rows. Objects
''' of this class hold only the four mapped columns, and the other columns are neither read nor
''' written through it.
''' </summary>
<Table(Name:="dbo.tblValidSourceCode")>  _
Public Class tblValidSourceCode_ListBox
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' This class keeps its own shared empty-name instance, which is used the same way as in the
    ''' full class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _lSourceCodeID As Integer

    Private _lintegrationPartnerID As Integer

    Private _lOriginSourceCode As String

    Private _szSourceCodeDescription As String

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The key mapping is the same as in the full class: the key is generated by the database and
    ''' filled in after an insert.
    ''' </summary>
    <Column(Storage:="_lSourceCodeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=true)>  _
    Public Property lSourceCodeID() As Integer
        Get
            Return Me._lSourceCodeID
        End Get
        Set(ByVal value As Integer)
            ' As in the full class, an unchanged value raises no events.
            If ((Me._lSourceCodeID = value)  _
                  = false) Then
                Me.SendPropertyChanging
                Me._lSourceCodeID = value
                Me.SendPropertyChanged("lSourceCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lintegrationPartnerID", DbType:="Int NOT NULL")>  _
    Public Property lintegrationPartnerID() As Integer
        Get
            Return Me._lintegrationPartnerID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lintegrationPartnerID = value)  _
                  = false) Then
                Me.SendPropertyChanging
                Me._lintegrationPartnerID = value
                Me.SendPropertyChanged("lintegrationPartnerID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL here as well, and the setter accepts Nothing just as in the full
    ''' class.
    ''' </summary>
    <Column(Storage:="_lOriginSourceCode", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property lOriginSourceCode() As String
        Get
            Return Me._lOriginSourceCode
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal and treats Nothing as differing from an empty string.
            If (String.Equals(Me._lOriginSourceCode, value) = false) Then
                Me.SendPropertyChanging
                Me._lOriginSourceCode = value
                Me.SendPropertyChanged("lOriginSourceCode")
            End If
        End Set
    End Property

    <Column(Storage:="_szSourceCodeDescription", DbType:="VarChar(1024)")>  _
    Public Property szSourceCodeDescription() As String
        Get
            Return Me._szSourceCodeDescription
        End Get
        Set(ByVal value As String)
            ' Changing the description raises PropertyChanging before the assignment and
            ' PropertyChanged with "szSourceCodeDescription" after it.
            If (String.Equals(Me._szSourceCodeDescription, value) = false) Then
                Me.SendPropertyChanging
                Me._szSourceCodeDescription = value
                Me.SendPropertyChanged("szSourceCodeDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same role as in the full class: every setter calls this before its assignment, and nothing
    ''' is raised when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Passes the property name in new event arguments on each call, and raises nothing when no
    ''' handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

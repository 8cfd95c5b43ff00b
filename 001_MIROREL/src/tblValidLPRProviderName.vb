' Maps one SQL Server table to LINQ to SQL twice: as a full entity carrying all eight columns, and
' as a narrow entity carrying only the key and the name. The context at the top of the file
' reaches both. Each property setter follows one pattern: it compares the new value with the
' field, and only if they differ it raises PropertyChanging, stores the value, then raises
' PropertyChanged with the property name. A tracking context relies on that order to capture
' original values before an edit. Assigning an unchanged value raises no event and leaves the
' object unmodified for SubmitChanges.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Database(Name:="BrivaNo_Test")>
Public Class ValidLPRProviderName_DCDataContext
    Inherits System.Data.Linq.DataContext

    ''' <summary>
    ''' One attribute mapping source serves every instance of this context, so mapping work is done
    ''' per type rather than per connection.
    ''' </summary>
    Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource()

    Public Sub New()
        ' This reads the BrivaNoConnectionString application setting, so changing that setting
        ' changes which database every default-constructed context opens.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    ''' <summary>
    ''' Because the parameter shadows the shared field, the mapping source passed in is the one the
    ''' base class receives.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub

    ''' <summary>
    ''' Each query through this property selects all eight mapped columns of
    ''' dbo.tblValidLPRProviderName.
    ''' </summary>
    Public ReadOnly Property tblValidLPRProviderName_Alls As System.Data.Linq.Table(Of tblValidLPRProviderName_All)
        Get
            Return Me.GetTable(Of tblValidLPRProviderName_All)()
        End Get
    End Property

    ''' <summary>
    ''' Queries here read the same table as the property above but select only the key and name
    ''' columns.
    ''' </summary>
    Public ReadOnly Property tblValidLPRProviderName_Lists As System.Data.Linq.Table(Of tblValidLPRProviderName_List)
        Get
            Return Me.GetTable(Of tblValidLPRProviderName_List)()
        End Get
    End Property
End Class

<Table(Name:="dbo.tblValidLPRProviderName")>
Public Class tblValidLPRProviderName_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' A single event-args instance with an empty property name is reused for every
    ''' PropertyChanging raise, so a listener learns that some property is about to change but not
    ''' which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lLRProviderID As Integer

    Private _szLPRProviderName As String

    Private _iSequence As Short

    Private _szInsertID As String

    Private _dtInsertDate As Nullable(Of System.DateTime)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As Nullable(Of System.DateTime)

    Private _iConcurrencyID As String

    ''' <summary>
    ''' The key is not marked as database-generated, so LINQ to SQL inserts whatever value is held
    ''' here, which is zero unless the caller assigns one.
    ''' </summary>
    <Column(Storage:="_lLRProviderID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lLRProviderID() As Integer
        Get
            Return Me._lLRProviderID
        End Get
        Set(ByVal value As Integer)
            ' The comparison wrapped in = False is the same test as <>; for example, setting 7
            ' when the field already holds 7 skips both events.
            If ((Me._lLRProviderID = value) _
                        = False) Then
                ' PropertyChanging fires before the field is written so a tracking context can
                ' still copy the old value; moving it after the assignment would record the new
                ' value as the original.
                Me.SendPropertyChanging()
                Me._lLRProviderID = value
                Me.SendPropertyChanged("lLRProviderID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL and holds at most 50 characters, so Nothing or a longer value fails
    ''' when the change is submitted to SQL Server.
    ''' </summary>
    <Column(Storage:="_szLPRProviderName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szLPRProviderName() As String
        Get
            Return Me._szLPRProviderName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' Nothing versus Nothing counts as unchanged, while Nothing versus an empty string, or
            ' abc versus ABC, counts as a change.
            If (String.Equals(Me._szLPRProviderName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLPRProviderName = value
                Me.SendPropertyChanged("szLPRProviderName")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set(ByVal value As Short)
            If ((Me._iSequence = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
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

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As Nullable(Of System.DateTime)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Nullable(Of System.DateTime))
            ' Nullable Equals treats two empty values as equal and treats an empty value as
            ' different from any date, so clearing a date that is already empty raises nothing.
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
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

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As Nullable(Of System.DateTime)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As Nullable(Of System.DateTime))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so a value shorter than ten characters is stored padded with
    ''' spaces and read back padded; the String.Equals test then sees a padded value and an unpadded
    ''' value as different.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="NChar(10)")>
    Public Property iConcurrencyID() As String
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._iConcurrencyID, value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field behind the event; checking it here skips the
        ' raise when no handler is attached.
        If (Not (Me.PropertyChangingEvent Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Testing for handlers first avoids allocating a PropertyChangedEventArgs when nobody
        ' listens.
        If (Not (Me.PropertyChangedEvent Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class

''' <summary>
''' Maps the same table as the full entity but only its key and name, giving a lighter object whose
''' setters and events follow the same pattern.
''' </summary>
<Table(Name:="dbo.tblValidLPRProviderName")>
Public Class tblValidLPRProviderName_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lLRProviderID As Integer

    Private _szLPRProviderName As String

    <Column(Storage:="_lLRProviderID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lLRProviderID() As Integer
        Get
            Return Me._lLRProviderID
        End Get
        Set(ByVal value As Integer)
            ' LINQ to SQL does not accept a changed key on an object it already tracks, so only
            ' new objects can take a different value here.
            If ((Me._lLRProviderID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lLRProviderID = value
                Me.SendPropertyChanged("lLRProviderID")
            End If
        End Set
    End Property

    <Column(Storage:="_szLPRProviderName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szLPRProviderName() As String
        Get
            Return Me._szLPRProviderName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLPRProviderName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLPRProviderName = value
                Me.SendPropertyChanged("szLPRProviderName")
            End If
        End Set
    End Property
#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region
End Class

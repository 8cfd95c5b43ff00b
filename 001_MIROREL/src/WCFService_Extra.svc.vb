' Maps two lookup tables to LINQ to SQL entity classes and adds a data context for one of them.
' Each table has two classes bound to the same table name: an "_All" class with every column,
' including the audit and concurrency columns, and a "_List" class with only the key, name and a
' few display columns, so list queries read fewer columns. Every property setter follows the same
' pattern: it skips equal values, raises PropertyChanging, stores the field and then raises
' PropertyChanged. The context's two table properties return the "_All" and "_List" views of the
' address validation responses table.
Imports System.Data.Linq
Imports Common.MarketAssistance
Imports System.Data.Linq.SqlClient
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports HelperLibrary.MarketAssistance
Imports System.ServiceModel

#Region "Partial Class Tables"

''' <summary>
''' Full-row entity for the ACA type table; it shares its table mapping with tblValidACAType_List,
''' so the same row can be loaded as either class.
''' </summary>
<Table(Name:="dbo.tblValidACAType")>
Public Class tblValidACAType_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging event in this
    ''' class, so handlers learn that the entity is about to change but not which property;
    ''' PropertyChanged carries the real name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lACATypeID As Integer

    Private _szTypeName As String

    ''' <summary>
    ''' The Nullable(Of Date) fields match the DateTime columns that have no NOT NULL, so Nothing
    ''' stands for a database NULL.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Short matches the SmallInt NOT NULL column, so a new entity whose iSequence is never set
    ''' carries 0 rather than NULL.
    ''' </summary>
    Private _iSequence As Short

    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' LINQ to SQL writes the identity straight into _lACATypeID through Storage, bypassing this
    ''' setter. AutoSync.OnInsert reads the generated value back after each insert, so a new
    ''' entity's ID stays 0 until SubmitChanges runs.
    ''' </summary>
    <Column(Storage:="_lACATypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lACATypeID() As Integer
        Get
            Return Me._lACATypeID
        End Get
        Set
            ' Setting the current value again raises no events, so change tracking does not mark
            ' the entity as modified when nothing changed.
            If ((Me._lACATypeID = Value) = False) Then
                ' PropertyChanging is raised before the field is overwritten, so a LINQ to SQL
                ' change tracker listening to it can still capture the original value. Moving it
                ' after the assignment would lose that snapshot.
                Me.SendPropertyChanging()
                Me._lACATypeID = Value
                Me.SendPropertyChanged("lACATypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False and NOT NULL describe the column, but the setter does not reject Nothing or
    ''' strings over 50 characters; such values are first checked by the database at submit time.
    ''' </summary>
    <Column(Storage:="_szTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szTypeName() As String
        Get
            Return Me._szTypeName
        End Get
        Set
            ' Shared String.Equals accepts Nothing on either side: Nothing against Nothing counts
            ' as equal, and Nothing against "" counts as different, so clearing a name still
            ' raises events.
            If (String.Equals(Me._szTypeName, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szTypeName = Value
                Me.SendPropertyChanged("szTypeName")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' Nullable.Equals compares HasValue and then the value. With the field Nothing,
            ' assigning Nothing raises no events, while assigning a date does, and so does
            ' assigning Nothing over a date.
            If (Me._dtLastSyncDate.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = Value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The insert, update and sync audit columns are plain nullable columns; nothing in these
    ''' classes fills them, so whoever saves the entity must set them.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = Value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = Value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property


    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = Value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = Value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set
            If ((Me._iSequence = Value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = Value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    ''' <summary>
    ''' iConcurrencyID is not marked IsVersion, so LINQ to SQL treats it as an ordinary column.
    ''' Under the default update checks, a changed row is matched on its original column values
    ''' rather than on this field.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = Value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A DataContext subscribes to these two events when it tracks an entity; any other listener
    ''' receives the same calls in the same order.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a subclass can add work around the notification; an override that skips the
    ''' base call stops the events.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' Each call builds new event args holding the exact property name, which binding code compares
    ''' with the property it displays.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Narrow projection of the same table, holding only the key and the name. A row read through it
''' carries no audit, sequence or concurrency values.
''' </summary>
<Table(Name:="dbo.tblValidACAType")>
Public Class tblValidACAType_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lACATypeID As Integer

    Private _szTypeName As String

    ''' <summary>
    ''' The empty constructor lets LINQ to SQL create instances while it reads rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lACATypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lACATypeID() As Integer
        Get
            Return Me._lACATypeID
        End Get
        Set
            If ((Me._lACATypeID = Value) = False) Then
                Me.SendPropertyChanging()
                Me._lACATypeID = Value
                Me.SendPropertyChanged("lACATypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_szTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szTypeName() As String
        Get
            Return Me._szTypeName
        End Get
        Set
            If (String.Equals(Me._szTypeName, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szTypeName = Value
                Me.SendPropertyChanged("szTypeName")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' The context's tables use the two response entity classes; the ACA type classes above are not
''' exposed by a property here.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")> _
Public Class ValidAddressValidationResponses_DCDataContext
    Inherits System.Data.Linq.DataContext
    
    ''' <summary>
    ''' AttributeMappingSource builds its model from the Table and Column attributes; keeping it
    ''' Shared lets every context built from the first three constructors reuse one mapping instead
    ''' of rebuilding it.
    ''' </summary>
    Shared mappingSource As System.Data.Linq.Mapping.MappingSource = new AttributeMappingSource()
    
    #Region "Extensibility Method Definitions"
    #End Region
    
    Public Sub New()
        ' The parameterless constructor takes its connection string from the
        ' BrivaNoConnectionString application setting.
        MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Uses the given connection string with the shared attribute mapping.
    ''' </summary>
    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' Takes an existing connection object instead of a string; the context then uses that
    ''' connection instead of opening one from a string.
    ''' </summary>
    Public Sub New(ByVal connection As System.Data.IDbConnection)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' The mappingSource parameter hides the Shared field of the same name, so the caller's mapping
    ''' is the one passed to the base class.
    ''' </summary>
    Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
        MyBase.New(connection, mappingSource)
    End Sub
    
    ''' <summary>
    ''' GetTable returns a table for the full-row class; queries on it select every mapped column.
    ''' </summary>
    Public ReadOnly Property tblValidAddressValidationResponse_Alls() As System.Data.Linq.Table(Of tblValidAddressValidationResponse_All)
        Get
            Return Me.GetTable(Of tblValidAddressValidationResponse_All)
        End Get
    End Property
    
    ''' <summary>
    ''' Same database table as the property above, read through the narrower class; the context
    ''' tracks rows under the class used to read them.
    ''' </summary>
    Public ReadOnly Property tblValidAddressValidationResponse_Lists() As System.Data.Linq.Table(Of tblValidAddressValidationResponse_List)
        Get
            Return Me.GetTable(Of tblValidAddressValidationResponse_List)
        End Get
    End Property
End Class

''' <summary>
''' Full-row entity for the address validation responses table, with the same setter and
''' notification pattern as the ACA type classes.
''' </summary>
<Table(Name:="dbo.tblValidAddressValidationResponses")>
Public Class tblValidAddressValidationResponse_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAddressValidationResponsesID As Integer

    Private _szAddressValidationResponsesName As String

    Private _lAddressValidationResponsesType As Integer

    Private _szResponse As String

    Private _iSequence As System.Nullable(Of Short)

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Unlike the ACA type key, this primary key is neither an identity nor database-generated, so
    ''' the caller must assign a unique ID before insert; the default 0 is otherwise sent as the
    ''' key.
    ''' </summary>
    <Column(Storage:="_lAddressValidationResponsesID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lAddressValidationResponsesID() As Integer
        Get
            Return Me._lAddressValidationResponsesID
        End Get
        Set
            If ((Me._lAddressValidationResponsesID = Value) = False) Then
                Me.SendPropertyChanging()
                Me._lAddressValidationResponsesID = Value
                Me.SendPropertyChanged("lAddressValidationResponsesID")
            End If
        End Set
    End Property

    <Column(Storage:="_szAddressValidationResponsesName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szAddressValidationResponsesName() As String
        Get
            Return Me._szAddressValidationResponsesName
        End Get
        Set
            If (String.Equals(Me._szAddressValidationResponsesName, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szAddressValidationResponsesName = Value
                Me.SendPropertyChanged("szAddressValidationResponsesName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Integer type column stored as Int NOT NULL; an unset value saves as 0.
    ''' </summary>
    <Column(Storage:="_lAddressValidationResponsesType", DbType:="Int NOT NULL")>
    Public Property lAddressValidationResponsesType() As Integer
        Get
            Return Me._lAddressValidationResponsesType
        End Get
        Set
            If ((Me._lAddressValidationResponsesType = Value) = False) Then
                Me.SendPropertyChanging()
                Me._lAddressValidationResponsesType = Value
                Me.SendPropertyChanged("lAddressValidationResponsesType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The response text column allows up to 1024 characters; the setter only compares values and
    ''' enforces neither the length nor the NOT NULL rule.
    ''' </summary>
    <Column(Storage:="_szResponse", DbType:="VarChar(1024) NOT NULL", CanBeNull:=False)>
    Public Property szResponse() As String
        Get
            Return Me._szResponse
        End Get
        Set
            If (String.Equals(Me._szResponse, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szResponse = Value
                Me.SendPropertyChanged("szResponse")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Here iSequence is nullable SmallInt, unlike the NOT NULL Short in the ACA type classes, so
    ''' Nothing is valid and Nothing to Nothing raises no events.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt")>
    Public Property iSequence() As System.Nullable(Of Short)
        Get
            Return Me._iSequence
        End Get
        Set
            If (Me._iSequence.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = Value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = Value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = Value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = Value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = Value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = Value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Ordinary nullable column; the setter only notifies and does not increment it, so any
    ''' versioning scheme depends on the caller.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = Value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Reuses the class's shared empty-named args, so the changing event never names the property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Narrow view of the responses table with the key, name, type, response text and sequence; audit
''' and concurrency columns are never loaded through it.
''' </summary>
<Table(Name:="dbo.tblValidAddressValidationResponses")>
Public Class tblValidAddressValidationResponse_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lAddressValidationResponsesID As Integer

    Private _szAddressValidationResponsesName As String

    Private _lAddressValidationResponsesType As Integer

    Private _szResponse As String

    Private _iSequence As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lAddressValidationResponsesID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lAddressValidationResponsesID() As Integer
        Get
            Return Me._lAddressValidationResponsesID
        End Get
        Set
            If ((Me._lAddressValidationResponsesID = Value) = False) Then
                Me.SendPropertyChanging()
                Me._lAddressValidationResponsesID = Value
                Me.SendPropertyChanged("lAddressValidationResponsesID")
            End If
        End Set
    End Property

    <Column(Storage:="_szAddressValidationResponsesName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)>
    Public Property szAddressValidationResponsesName() As String
        Get
            Return Me._szAddressValidationResponsesName
        End Get
        Set
            If (String.Equals(Me._szAddressValidationResponsesName, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szAddressValidationResponsesName = Value
                Me.SendPropertyChanged("szAddressValidationResponsesName")
            End If
        End Set
    End Property

    <Column(Storage:="_lAddressValidationResponsesType", DbType:="Int NOT NULL")>
    Public Property lAddressValidationResponsesType() As Integer
        Get
            Return Me._lAddressValidationResponsesType
        End Get
        Set
            If ((Me._lAddressValidationResponsesType = Value) = False) Then
                Me.SendPropertyChanging()
                Me._lAddressValidationResponsesType = Value
                Me.SendPropertyChanged("lAddressValidationResponsesType")
            End If
        End Set
    End Property

    <Column(Storage:="_szResponse", DbType:="VarChar(1024) NOT NULL", CanBeNull:=False)>
    Public Property szResponse() As String
        Get
            Return Me._szResponse
        End Get
        Set
            If (String.Equals(Me._szResponse, Value) = False) Then
                Me.SendPropertyChanging()
                Me._szResponse = Value
                Me.SendPropertyChanged("szResponse")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same nullable rule as in the full class: Nothing is stored as NULL, and setting Nothing over
    ''' Nothing raises no events.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt")>
    Public Property iSequence() As System.Nullable(Of Short)
        Get
            Return Me._iSequence
        End Get
        Set
            If (Me._iSequence.Equals(Value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = Value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' Raised after the new value is stored, so handlers reading the property see the updated
    ''' value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

#End Region

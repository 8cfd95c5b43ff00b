' Maps each row of the dbo.tblUserIPRestrictions table to an object through LINQ to SQL
' attributes, with one property per column backed by a private field. Every setter follows the
' same path: compare the new value with the stored one, and on a difference raise
' PropertyChanging, store the value, then raise PropertyChanged with the property's name. A LINQ
' to SQL DataContext that tracks these objects can use the changing notification to copy original
' values before the first edit. Setting a property to the value it already holds raises nothing.
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports Common
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUserIPRestrictions")>  _
Public Class tblUserIPRestriction_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging notification,
    ''' so no arguments object is allocated per set; listeners learn only that something is about to
    ''' change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' The column attributes name these fields through Storage, so LINQ to SQL fills them directly
    ''' when loading rows, and no change events fire during materialization.
    ''' </summary>
    Private _lIPRestrictID As Integer

    Private _lOCID As Integer

    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lUserID As Integer

    Private _szIP As String

    Private _szIPEndRange As String

    Private _byIPRestrictionType As Byte

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' No setup is done here, so fields start at their type defaults: Integers at 0, strings and
    ''' nullables at Nothing; szIP and szIPEndRange therefore hold Nothing until assigned, although
    ''' their columns are NOT NULL.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

    ''' <summary>
    ''' The database assigns this identity key, and AutoSync.OnInsert makes LINQ to SQL read it back
    ''' after the insert, so a new object reports 0 here until its changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIPRestrictID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>  _
    Public Property lIPRestrictID() As Integer
        Get
            Return Me._lIPRestrictID
        End Get
        Set
            ' When the value is equal the setter does nothing, so assigning 5 over an existing 5
            ' raises no events and does not mark the object as changed.
            If ((Me._lIPRestrictID = value)  _
                        = False) Then
                ' Raising the changing notification before the field is overwritten gives a
                ' tracker the chance to capture the old value; reversing these steps would lose
                ' it.
                Me.SendPropertyChanging
                Me._lIPRestrictID = value
                Me.SendPropertyChanged("lIPRestrictID")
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
                        = False) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal but Nothing and 3 as different,
            ' so clearing a value of 3 to Nothing raises both events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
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
                        = False) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")>  _
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set
            If ((Me._lUserID = value)  _
                        = False) Then
                Me.SendPropertyChanging
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column allows at most 20 characters and no null, so a value that is longer or Nothing
    ''' cannot be stored in the row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIP", DbType:="VarChar(20) NOT NULL", CanBeNull:=False)>  _
    Public Property szIP() As String
        Get
            Return Me._szIP
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side without throwing, and it
            ' treats Nothing and an empty string as different, so changing Nothing to "" still
            ' raises both events.
            If (String.Equals(Me._szIP, value) = False) Then
                Me.SendPropertyChanging
                Me._szIP = value
                Me.SendPropertyChanged("szIP")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szIPEndRange", DbType:="VarChar(20) NOT NULL", CanBeNull:=False)>  _
    Public Property szIPEndRange() As String
        Get
            Return Me._szIPEndRange
        End Get
        Set
            If (String.Equals(Me._szIPEndRange, value) = False) Then
                Me.SendPropertyChanging
                Me._szIPEndRange = value
                Me.SendPropertyChanged("szIPEndRange")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Byte covers exactly the TinyInt range of 0 to 255, so any value the column holds fits here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_byIPRestrictionType", DbType:="TinyInt NOT NULL")>  _
    Public Property byIPRestrictionType() As Byte
        Get
            Return Me._byIPRestrictionType
        End Get
        Set
            If ((Me._byIPRestrictionType = value)  _
                        = False) Then
                Me.SendPropertyChanging
                Me._byIPRestrictionType = value
                Me.SendPropertyChanged("byIPRestrictionType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here maps to a database NULL; the DateTime column carries no NOT NULL constraint.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Short matches the SmallInt range of -32768 to 32767, and the attribute sets no version or
    ''' update-check option, so the mapping handles this column like the other nullable ones.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PropertyChanging and PropertyChanged implement the two notification interfaces, which lets a
    ''' DataContext or a binding layer subscribe.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the event;
    ''' when no handler is attached, nothing is raised. Both senders are Overridable, so a derived
    ''' class can replace how notifications go out.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, each call builds new arguments that carry the property
    ''' name, so a listener can tell which property was updated.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

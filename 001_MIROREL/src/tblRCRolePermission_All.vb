' Maps each row of dbo.tblRCRolePermissions to one object for LINQ to SQL, with one property per
' column. Every setter follows the same sequence: compare the new value with the stored field,
' raise PropertyChanging, store the value, then raise PropertyChanged with the property's name. A
' DataContext listens to PropertyChanging to take note of original values before an edit. This
' lets it work out which rows to update without keeping a full copy of every loaded entity.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblRCRolePermissions")> _
Public Class tblRCRolePermission_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region " Changed Event Handlers "
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' One shared instance is reused for every PropertyChanging event, so a set allocates nothing
    ''' here. Because of this, listeners cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region " Table Columns "
    Private _lRCRolePermissionID As Integer

    ''' <summary>
    ''' The key is an identity column filled in by the database. AutoSync.OnInsert makes LINQ to SQL
    ''' read the generated number back into _lRCRolePermissionID after the insert is submitted.
    ''' Until then the value stays 0 on a new object.
    ''' </summary>
    <Column(Storage:="_lRCRolePermissionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lRCRolePermissionID() As Integer
        Set(ByVal value As Integer)
            ' Setting the value already held raises no events, so the entity is not marked as
            ' modified. For example, assigning 5 when the field holds 5 does nothing.
            If (Me._lRCRolePermissionID <> value) Then
                ' Changing must be raised before the field is overwritten so that a tracker can
                ' still capture the old value.
                Me.SendPropertyChanging()
                Me._lRCRolePermissionID = value
                Me.SendPropertyChanged("lRCRolePermissionID")
            End If
        End Set
        Get
            Return Me._lRCRolePermissionID
        End Get
    End Property

    Private _lOCID As Integer

    ''' <summary>
    ''' Storage points LINQ to SQL at the private field. Values loaded from the database are written
    ''' straight into the field, bypassing this setter and its events.
    ''' </summary>
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Set(ByVal value As Integer)
            If (Me._lOCID <> value) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
        Get
            Return Me._lOCID
        End Get
    End Property

    ''' <summary>
    ''' The column allows NULL, so the field is nullable and Nothing stands for a database NULL.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    <Column(Storage:="_lORID", DbType:="Int")> _
    Public Property lORID() As System.Nullable(Of Integer)
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal, but empty versus any value as
            ' different. Going from Nothing to 0 therefore raises both events.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
        Get
            Return Me._lORID
        End Get
    End Property

    Private _lOLID As Integer

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Set(ByVal value As Integer)
            If (Me._lOLID <> value) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
        Get
            Return Me._lOLID
        End Get
    End Property

    Private _lRCRoleID As Integer

    <Column(Storage:="_lRCRoleID", DbType:="Int NOT NULL")> _
    Public Property lRCRoleID() As Integer
        Set(ByVal value As Integer)
            If (Me._lRCRoleID <> value) Then
                Me.SendPropertyChanging()
                Me._lRCRoleID = value
                Me.SendPropertyChanged("lRCRoleID")
            End If
        End Set
        Get
            Return Me._lRCRoleID
        End Get
    End Property

    Private _lUserID As Integer

    <Column(Storage:="_lUserID", DbType:="Int NOT NULL")> _
    Public Property lUserID() As Integer
        Set(ByVal value As Integer)
            If (Me._lUserID <> value) Then
                Me.SendPropertyChanging()
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
        Get
            Return Me._lUserID
        End Get
    End Property

    Private _lUserTypeID As Integer

    <Column(Storage:="_lUserTypeID", DbType:="Int NOT NULL")> _
    Public Property lUserTypeID() As Integer
        Set(ByVal value As Integer)
            If (Me._lUserTypeID <> value) Then
                Me.SendPropertyChanging()
                Me._lUserTypeID = value
                Me.SendPropertyChanged("lUserTypeID")
            End If
        End Set
        Get
            Return Me._lUserTypeID
        End Get
    End Property

    ''' <summary>
    ''' Holds Nothing when the column is NULL. It is only ever set through this property or by LINQ
    ''' to SQL loading a row.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
        Get
            Return Me._dtLastSyncDate
        End Get
    End Property

    Private _szInsertID As String

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing, and
            ' compares ordinally and case-sensitively. So "abc" replacing "ABC" counts as a
            ' change.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
        Get
            Return Me._szInsertID
        End Get
    End Property

    Private _dtInsertDate As System.Nullable(Of Date)

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
        Get
            Return Me._dtInsertDate
        End Get
    End Property

    Private _szLastUpdateID As String

    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
        Get
            Return Me._szLastUpdateID
        End Get
    End Property

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
        Get
            Return Me._dtLastUpdateDate
        End Get
    End Property

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' No column in this class is marked IsVersion, so this value has no special concurrency role
    ''' in the mapping. It is an ordinary nullable SmallInt, and any number outside Short's range
    ''' cannot be assigned to it.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
        Get
            Return Me._iConcurrencyID
        End Get
    End Property

    Private _lEditMode As System.Nullable(Of Integer)

    ''' <summary>
    ''' Nullable like lORID. Nothing and 0 are distinct here and are stored differently in the
    ''' database.
    ''' </summary>
    <Column(Storage:="_lEditMode", DbType:="Int")> _
    Public Property lEditMode() As System.Nullable(Of Integer)
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._lEditMode.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lEditMode = value
                Me.SendPropertyChanged("lEditMode")
            End If
        End Set
        Get
            Return Me._lEditMode
        End Get
    End Property

#End Region

    ''' <summary>
    ''' A public parameterless constructor lets LINQ to SQL create an instance for each row it
    ''' reads. Fields start at 0 or Nothing until they are loaded or set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Subclasses may override this to add behaviour. Any override that skips the RaiseEvent leaves
    ''' change tracking without notice of edits.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' A new event-args object is built on every call with the name passed in. The string literals
    ''' in the setters must match the property names exactly for binding listeners to react.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

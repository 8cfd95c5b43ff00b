' Maps SQL Server tables and a view to .NET classes for LINQ to SQL: one class each for the tables
' dbo.tblModuleCompany and dbo.tblModuleCompanyAccess, and two classes for the view
' dbo.ViewModuleCompanyAccess. Each table class stores column values in private fields and raises
' PropertyChanging before, and PropertyChanged after, every write that actually changes a value,
' so a DataContext can learn which loaded rows to update on SubmitChanges. The two view classes
' have plain setters and no primary key, so they serve only as read targets for queries.
' ViewModuleCompanyAccess_List maps a subset of the view's columns and ViewModuleCompanyAccess_All
' maps the full set, so a query can pick the narrower type to load less.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

#Region "ModuleCompany"
''' <summary>
''' The Table attribute ties this class to dbo.tblModuleCompany; each Column attribute below names
''' the private field (Storage) that LINQ to SQL fills directly when materializing rows, bypassing
''' the setters so loading raises no change events.
''' </summary>
<Table(Name:="dbo.tblModuleCompany")> _
Public Class tblModuleCompany_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _lModuleCompanyID As Int32

    Private _lOCID As Int32

    Private _lOLID As Int32

    Private _lModuleID As Int32

    Private _lTotalUsers As Int32

    Private _bytActivated As Byte

    ''' <summary>
    ''' Both dates are Nullable because their DateTime columns allow NULL; Nothing here is read and
    ''' written as SQL NULL.
    ''' </summary>
    Private _dtActivationDate As System.Nullable(Of Date)

    Private _dtRenewalDate As System.Nullable(Of Date)

    Private _lBillingCycle As Int32

    ''' <summary>
    ''' IsDbGenerated with an IDENTITY column means the database assigns the key, and
    ''' AutoSync.OnInsert copies the new identity back into _lModuleCompanyID after SubmitChanges
    ''' inserts the row; a value set before insert is not the one stored.
    ''' </summary>
    <Column(Storage:="_lModuleCompanyID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lModuleCompanyID() As Int32
        Get
            Return Me._lModuleCompanyID
        End Get
        Set(ByVal value As Int32)
            ' The equality guard makes a same-value assignment a no-op, e.g. setting
            ' lModuleCompanyID from 7 to 7 raises no events and the object is not marked changed.
            If ((Me._lModuleCompanyID = value) = False) Then
                ' Changing fires before the field is written so a listener can capture the old
                ' state; Changed fires after with the property name, and both events are raised
                ' only by this real-change path.
                Me.SendPropertyChanging()
                Me._lModuleCompanyID = value
                Me.SendPropertyChanged("lModuleCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Int32
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Int32
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
    Public Property lModuleID() As Int32
        Get
            Return Me._lModuleID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lModuleID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleID = value
                Me.SendPropertyChanged("lModuleID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTotalUsers", DbType:="Int NOT NULL")> _
    Public Property lTotalUsers() As Int32
        Get
            Return Me._lTotalUsers
        End Get
        Set(ByVal value As Int32)
            If ((Me._lTotalUsers = value) = False) Then
                Me.SendPropertyChanging()
                Me._lTotalUsers = value
                Me.SendPropertyChanged("lTotalUsers")
            End If
        End Set
    End Property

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
    ''' Nullable(Of Date).Equals treats Nothing and Nothing as equal but Nothing and any date as
    ''' different, so clearing a set date, or setting a cleared one, raises both events.
    ''' </summary>
    <Column(Storage:="_dtActivationDate", DbType:="DateTime")> _
    Public Property dtActivationDate() As System.Nullable(Of Date)
        Get
            Return Me._dtActivationDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtActivationDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtActivationDate = value
                Me.SendPropertyChanged("dtActivationDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtRenewalDate", DbType:="DateTime")> _
    Public Property dtRenewalDate() As System.Nullable(Of Date)
        Get
            Return Me._dtRenewalDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtRenewalDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtRenewalDate = value
                Me.SendPropertyChanged("dtRenewalDate")
            End If
        End Set
    End Property

    <Column(Storage:="_lBillingCycle", DbType:="Int NOT NULL")> _
    Public Property lBillingCycle() As Int32
        Get
            Return Me._lBillingCycle
        End Get
        Set(ByVal value As Int32)
            If ((Me._lBillingCycle = value) = False) Then
                Me.SendPropertyChanging()
                Me._lBillingCycle = value
                Me.SendPropertyChanged("lBillingCycle")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised with empty-name args just before any mapped property changes, which is enough for a
    ''' change tracker that only needs to know this object is about to be modified.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after each change with the changed property's name, for bindings and other listeners.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One Shared instance with an empty property name is reused for every PropertyChanging raised
    ''' by every object of this class, so no allocation happens per change, but handlers cannot tell
    ''' which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate that Visual Basic generates for the event; it
    ''' is Nothing while no handler is attached, and then nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, a new args object is built on each call so it carries the
    ''' specific property name passed by the setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class


''' <summary>
''' Maps dbo.tblModuleCompanyAccess with the same field-plus-notifying-setter pattern as
''' tblModuleCompany_List; lModuleCompanyID here holds a tblModuleCompany key value, though no
''' association attribute links the two classes.
''' </summary>
<Table(Name:="dbo.tblModuleCompanyAccess")> _
Public Class tblModuleCompanyAccess_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _lModuleCompanyAccessID As Int32

    Private _lOCID As Int32

    Private _lOLID As Int32

    Private _lModuleCompanyID As Int32

    Private _bytDelete As Byte

    ''' <summary>
    ''' Nullable because the Int column allows NULL, so a row can exist with no user value.
    ''' </summary>
    Private _lUserID As System.Nullable(Of Int32)

    ''' <summary>
    ''' Same identity-key behaviour as tblModuleCompany_List: the database assigns the value and it
    ''' is copied back after insert.
    ''' </summary>
    <Column(Storage:="_lModuleCompanyAccessID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property lModuleCompanyAccessID() As Int32
        Get
            Return Me._lModuleCompanyAccessID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lModuleCompanyAccessID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleCompanyAccessID = value
                Me.SendPropertyChanged("lModuleCompanyAccessID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Int32
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Int32
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleCompanyID", DbType:="Int NOT NULL")> _
    Public Property lModuleCompanyID() As Int32
        Get
            Return Me._lModuleCompanyID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lModuleCompanyID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleCompanyID = value
                Me.SendPropertyChanged("lModuleCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A TinyInt NOT NULL column, so it always holds a value from 0 to 255 and never Nothing.
    ''' </summary>
    <Column(Storage:="_bytDelete", DbType:="TinyInt NOT NULL")> _
    Public Property bytDelete() As Byte
        Get
            Return Me._bytDelete
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytDelete = value) = False) Then
                Me.SendPropertyChanging()
                Me._bytDelete = value
                Me.SendPropertyChanged("bytDelete")
            End If
        End Set
    End Property

    <Column(Storage:="_lUserID", DbType:="Int")> _
    Public Property lUserID() As System.Nullable(Of Int32)
        Get
            Return Me._lUserID
        End Get
        Set(ByVal value As System.Nullable(Of Int32))
            ' Nullable(Of Int32).Equals counts Nothing versus any number as a change, so setting
            ' lUserID from 12 to Nothing raises both events, while Nothing to Nothing raises none.
            If (Me._lUserID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared across all tblModuleCompanyAccess_List objects, in the same way as the matching field
    ''' in tblModuleCompany_List.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class


''' <summary>
''' Maps dbo.ViewModuleCompanyAccess without change notification and without any IsPrimaryKey
''' column; LINQ to SQL cannot insert, update or delete through a type lacking a primary key, so
''' instances are query results only.
''' </summary>
<Table(Name:="dbo.ViewModuleCompanyAccess")> _
Public Class ViewModuleCompanyAccess_List

    Private _lModuleCompanyAccessID As Int32

    Private _lOCID As Int32

    Private _lOLID As Int32

    Private _lModuleCompanyID As Int32

    Private _bytAccessDelete As Byte

    Private _lCompanyLocationID As System.Nullable(Of Int32)

    Private _lUserID As System.Nullable(Of Int32)

    ''' <summary>
    ''' Public parameterless constructor, which LINQ to SQL needs in order to create an instance for
    ''' each row before filling its Storage fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Unlike the table class, this column is not flagged as a key or as database generated, so it
    ''' is just a value copied from the view.
    ''' </summary>
    <Column(Storage:="_lModuleCompanyAccessID", DbType:="Int NOT NULL")> _
    Public Property lModuleCompanyAccessID() As Int32
        Get
            Return Me._lModuleCompanyAccessID
        End Get
        Set(ByVal value As Int32)
            ' The guard only skips a redundant assignment; no events exist to suppress, so writes
            ' here are invisible to any change tracker.
            If ((Me._lModuleCompanyAccessID = value) = False) Then
                Me._lModuleCompanyAccessID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Int32
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Int32
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lOLID = value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleCompanyID", DbType:="Int NOT NULL")> _
    Public Property lModuleCompanyID() As Int32
        Get
            Return Me._lModuleCompanyID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lModuleCompanyID = value) = False) Then
                Me._lModuleCompanyID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' With no Name in the Column attribute the member name is used, so the view must expose a
    ''' column named bytAccessDelete, not the table's bytDelete.
    ''' </summary>
    <Column(Storage:="_bytAccessDelete", DbType:="TinyInt NOT NULL")> _
    Public Property bytAccessDelete() As Byte
        Get
            Return Me._bytAccessDelete
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytAccessDelete = value) = False) Then
                Me._bytAccessDelete = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable because the view's Int column can be NULL; an unset location reads back as Nothing
    ''' rather than 0.
    ''' </summary>
    <Column(Storage:="_lCompanyLocationID", DbType:="Int")> _
    Public Property lCompanyLocationID() As System.Nullable(Of Int32)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Int32))
            If (Me._lCompanyLocationID.Equals(value) = False) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lUserID", DbType:="Int")> _
    Public Property lUserID() As System.Nullable(Of Int32)
        Get
            Return Me._lUserID
        End Get
        Set(ByVal value As System.Nullable(Of Int32))
            If (Me._lUserID.Equals(value) = False) Then
                Me._lUserID = value
            End If
        End Set
    End Property
End Class

''' <summary>
''' Maps the same view as ViewModuleCompanyAccess_List but adds columns such as szFullName,
''' szLocationName, szEmailAddress and bytUserDisabled, so queries needing those values must use
''' this type; it is equally read-only for lack of a primary key.
''' </summary>
<Table(Name:="dbo.ViewModuleCompanyAccess")> _
Public Class ViewModuleCompanyAccess_All

    Private _lModuleCompanyAccessID As Int32

    Private _lOCID As Int32

    Private _lOLID As Int32

    Private _lModuleCompanyID As Int32

    Private _bytAccessDelete As Byte

    ''' <summary>
    ''' Strings map VarChar columns; every one except _szLocationName may be Nothing when its column
    ''' is NULL.
    ''' </summary>
    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _lCompanyLocationID As System.Nullable(Of Int32)

    Private _szFullName As String

    Private _szLocationName As String

    Private _szUserTypeName As String

    Private _lUserTypeID As Int32

    Private _szEmailAddress As String

    Private _bytUserDisabled As System.Nullable(Of Byte)

    Private _lUserID As System.Nullable(Of Int32)

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_lModuleCompanyAccessID", DbType:="Int NOT NULL")> _
    Public Property lModuleCompanyAccessID() As Int32
        Get
            Return Me._lModuleCompanyAccessID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lModuleCompanyAccessID = value) = False) Then
                Me._lModuleCompanyAccessID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Int32
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lOCID = value) = False) Then
                Me._lOCID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Int32
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lOLID = value) = False) Then
                Me._lOLID = value
            End If
        End Set
    End Property

    <Column(Storage:="_lModuleCompanyID", DbType:="Int NOT NULL")> _
    Public Property lModuleCompanyID() As Int32
        Get
            Return Me._lModuleCompanyID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lModuleCompanyID = value) = False) Then
                Me._lModuleCompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_bytAccessDelete", DbType:="TinyInt NOT NULL")> _
    Public Property bytAccessDelete() As Byte
        Get
            Return Me._bytAccessDelete
        End Get
        Set(ByVal value As Byte)
            If ((Me._bytAccessDelete = value) = False) Then
                Me._bytAccessDelete = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shared String.Equals compares ordinally and accepts Nothing on either side without throwing,
    ''' so Nothing and an empty string count as different values.
    ''' </summary>
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me._szInsertID = value
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me._dtInsertDate = value
            End If
        End Set
    End Property

    <Column(Storage:="_lCompanyLocationID", DbType:="Int")> _
    Public Property lCompanyLocationID() As System.Nullable(Of Int32)
        Get
            Return Me._lCompanyLocationID
        End Get
        Set(ByVal value As System.Nullable(Of Int32))
            If (Me._lCompanyLocationID.Equals(value) = False) Then
                Me._lCompanyLocationID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szFullName", DbType:="VarChar(100)")> _
    Public Property szFullName() As String
        Get
            Return Me._szFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szFullName, value) = False) Then
                Me._szFullName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False mirrors the NOT NULL VarChar(70) column, telling LINQ to SQL that this
    ''' value is never NULL, unlike the other string columns in this class.
    ''' </summary>
    <Column(Storage:="_szLocationName", DbType:="VarChar(70) NOT NULL", CanBeNull:=False)> _
    Public Property szLocationName() As String
        Get
            Return Me._szLocationName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLocationName, value) = False) Then
                Me._szLocationName = value
            End If
        End Set
    End Property

    <Column(Storage:="_szUserTypeName", DbType:="VarChar(50)")> _
    Public Property szUserTypeName() As String
        Get
            Return Me._szUserTypeName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szUserTypeName, value) = False) Then
                Me._szUserTypeName = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int NOT NULL, so it is a plain Int32 and reads as a number even for rows whose nullable
    ''' columns such as lUserID are NULL.
    ''' </summary>
    <Column(Storage:="_lUserTypeID", DbType:="Int NOT NULL")> _
    Public Property lUserTypeID() As Int32
        Get
            Return Me._lUserTypeID
        End Get
        Set(ByVal value As Int32)
            If ((Me._lUserTypeID = value) = False) Then
                Me._lUserTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_szEmailAddress", DbType:="VarChar(50)")> _
    Public Property szEmailAddress() As String
        Get
            Return Me._szEmailAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szEmailAddress, value) = False) Then
                Me._szEmailAddress = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Byte) because this TinyInt column allows NULL; compare with HasValue rather than
    ''' assuming 0.
    ''' </summary>
    <Column(Storage:="_bytUserDisabled", DbType:="TinyInt")> _
    Public Property bytUserDisabled() As System.Nullable(Of Byte)
        Get
            Return Me._bytUserDisabled
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._bytUserDisabled.Equals(value) = False) Then
                Me._bytUserDisabled = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable like the same column in the list class; Equals treats two Nothing values as equal,
    ''' so only a real change assigns the field.
    ''' </summary>
    <Column(Storage:="_lUserID", DbType:="Int")> _
    Public Property lUserID() As System.Nullable(Of Int32)
        Get
            Return Me._lUserID
        End Get
        Set(ByVal value As System.Nullable(Of Int32))
            If (Me._lUserID.Equals(value) = False) Then
                Me._lUserID = value
            End If
        End Set
    End Property
End Class
#End Region

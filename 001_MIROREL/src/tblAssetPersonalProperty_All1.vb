' Maps each row of dbo.tblAssetPersonalProperty to one LINQ to SQL object, with one property per
' column and no other logic. Each setter compares the new value with its field and, only when they
' differ, raises PropertyChanging, stores the value and raises PropertyChanged with the property
' name. Rows read by a DataContext are written straight into the Storage fields, so loading raises
' nothing. Later assignments go through the setters, and their changing notice lets the
' DataContext record original values before they are lost. The class shares the
' sAssetPersonalPropertyID column name with tblAssetPersonalPropertyComplete_All, but no
' Association is declared, so linking the two takes an explicit join.
Imports System
Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

''' <summary>
''' No column is marked IsVersion. Updates and deletes therefore compare the original value of every
''' column except the three signature images, which set UpdateCheck.Never. A row changed in the
''' database since it was read makes SubmitChanges report a conflict.
''' </summary>
<Table(Name:="dbo.tblAssetPersonalProperty")>  _
Public Class tblAssetPersonalProperty_All1
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One instance is reused by every setter of every object. Its empty property name tells a
    ''' PropertyChanging handler that something is about to change, but not what.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _sAssetPersonalPropertyID As String
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _sAssetID As String
    
    Private _dtPPFormComplete As System.Nullable(Of Date)
    
    Private _lPPStatusID As Integer
    
    Private _szPPStorageLocationDescription As String
    
    Private _dtPPStorageDate As System.Nullable(Of Date)
    
    Private _lPPLocationID As System.Nullable(Of Integer)
    
    Private _iPPContainers As System.Nullable(Of Short)
    
    Private _szPPNote As String
    
    Private _szPPLegalStatement As String
    
    Private _bytPPNotificationSent As System.Nullable(Of Byte)
    
    Private _dtPPNotificationSentDate As System.Nullable(Of Date)
    
    Private _szPPDebtor As String
    
    Private _dtPPDebtorDate As System.Nullable(Of Date)
    
    Private _szPPOther As String
    
    Private _dtPPOtherDate As System.Nullable(Of Date)
    
    Private _szPPWitness As String
    
    Private _dtPPWitnessDate As System.Nullable(Of Date)
    
    Private _szScheduledBy As String
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Private _imgPPDebtorSignature As System.Data.Linq.Binary
    
    Private _imgPPOtherSignature As System.Data.Linq.Binary
    
    Private _imgPPWitnessSignature As System.Data.Linq.Binary
    
    Private _dtPPStatusDate As System.Nullable(Of Date)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Leaves all fields at their defaults. The three NOT NULL Integer columns hold 0 unless set,
    ''' which the database accepts. sAssetPersonalPropertyID and sAssetID stay Nothing, so an insert
    ''' without them is refused by their NOT NULL columns.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The primary key is the identity a DataContext uses to track this object and to target its
    ''' row on update or delete. Char(36) is fixed length, so on SQL Server a shorter value comes
    ''' back padded with spaces.
    ''' </summary>
    <Column(Storage:="_sAssetPersonalPropertyID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sAssetPersonalPropertyID() As String
        Get
            Return Me._sAssetPersonalPropertyID
        End Get
        Set
            ' The comparison is ordinal and accepts Nothing on either side. For example, a field
            ' holding "abc" given "ABC" counts as changed, and a field holding Nothing given ""
            ' also counts as changed.
            If (String.Equals(Me._sAssetPersonalPropertyID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetPersonalPropertyID = value
                Me.SendPropertyChanged("sAssetPersonalPropertyID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            ' Value comparison on a non-nullable Integer: a new object holds 0, so assigning 0
            ' first raises nothing.
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Traced: with a field of Nothing and a value of 5, Equals is False, so both events
            ' fire and 5 is stored. With a field of 5 and a value of 5, Equals is True and nothing
            ' happens. Nothing against Nothing is also equal.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is only the ID string of another record. No Association is mapped, so no related object
    ''' is loaded or kept in step with it.
    ''' </summary>
    <Column(Storage:="_sAssetID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set
            If (String.Equals(Me._sAssetID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtPPFormComplete", DbType:="DateTime")>  _
    Public Property dtPPFormComplete() As System.Nullable(Of Date)
        Get
            Return Me._dtPPFormComplete
        End Get
        Set
            ' Date Equals compares ticks only, so reassigning the same instant with a different
            ' DateTimeKind raises no events and keeps the old value.
            If (Me._dtPPFormComplete.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtPPFormComplete = value
                Me.SendPropertyChanged("dtPPFormComplete")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lPPStatusID", DbType:="Int NOT NULL")>  _
    Public Property lPPStatusID() As Integer
        Get
            Return Me._lPPStatusID
        End Get
        Set
            ' A non-nullable Integer that defaults to 0. The setter accepts any Integer, and
            ' nothing here ties it to dtPPStatusDate or to a list of allowed values.
            If ((Me._lPPStatusID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lPPStatusID = value
                Me.SendPropertyChanged("lPPStatusID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not check length. Text longer than the VarChar(256) column is stopped only
    ''' by the database when changes are submitted, and characters outside its non-Unicode code page
    ''' may not survive the round trip.
    ''' </summary>
    <Column(Storage:="_szPPStorageLocationDescription", DbType:="VarChar(256)")>  _
    Public Property szPPStorageLocationDescription() As String
        Get
            Return Me._szPPStorageLocationDescription
        End Get
        Set
            If (String.Equals(Me._szPPStorageLocationDescription, value) = false) Then
                Me.SendPropertyChanging
                Me._szPPStorageLocationDescription = value
                Me.SendPropertyChanged("szPPStorageLocationDescription")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtPPStorageDate", DbType:="DateTime")>  _
    Public Property dtPPStorageDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPStorageDate
        End Get
        Set
            If (Me._dtPPStorageDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtPPStorageDate = value
                Me.SendPropertyChanged("dtPPStorageDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_lPPLocationID", DbType:="Int")>  _
    Public Property lPPLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._lPPLocationID
        End Get
        Set
            If (Me._lPPLocationID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lPPLocationID = value
                Me.SendPropertyChanged("lPPLocationID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Short matching SmallInt, so it holds at most 32767. Nothing (no value) and 0 are
    ''' different values here and count as a change between each other.
    ''' </summary>
    <Column(Storage:="_iPPContainers", DbType:="SmallInt")>  _
    Public Property iPPContainers() As System.Nullable(Of Short)
        Get
            Return Me._iPPContainers
        End Get
        Set
            If (Me._iPPContainers.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iPPContainers = value
                Me.SendPropertyChanged("iPPContainers")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Capped at 1024 characters by the column, not by the setter. szPPLegalStatement below has the
    ''' same limit.
    ''' </summary>
    <Column(Storage:="_szPPNote", DbType:="VarChar(1024)")>  _
    Public Property szPPNote() As String
        Get
            Return Me._szPPNote
        End Get
        Set
            If (String.Equals(Me._szPPNote, value) = false) Then
                Me.SendPropertyChanging
                Me._szPPNote = value
                Me.SendPropertyChanged("szPPNote")
            End If
        End Set
    End Property
    
    <Column(Storage:="_szPPLegalStatement", DbType:="VarChar(1024)")>  _
    Public Property szPPLegalStatement() As String
        Get
            Return Me._szPPLegalStatement
        End Get
        Set
            If (String.Equals(Me._szPPLegalStatement, value) = false) Then
                Me.SendPropertyChanging
                Me._szPPLegalStatement = value
                Me.SendPropertyChanged("szPPLegalStatement")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable Byte matching TinyInt, so 0 to 255. Setting it does not touch
    ''' dtPPNotificationSentDate; the caller keeps the flag and its date in step.
    ''' </summary>
    <Column(Storage:="_bytPPNotificationSent", DbType:="TinyInt")>  _
    Public Property bytPPNotificationSent() As System.Nullable(Of Byte)
        Get
            Return Me._bytPPNotificationSent
        End Get
        Set
            If (Me._bytPPNotificationSent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytPPNotificationSent = value
                Me.SendPropertyChanged("bytPPNotificationSent")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtPPNotificationSentDate", DbType:="DateTime")>  _
    Public Property dtPPNotificationSentDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPNotificationSentDate
        End Get
        Set
            If (Me._dtPPNotificationSentDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtPPNotificationSentDate = value
                Me.SendPropertyChanged("dtPPNotificationSentDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' szPPDebtor, szPPOther and szPPWitness each pair with a date and a signature image. Every
    ''' setter works alone, so nothing in this class keeps a name, its date and its image
    ''' consistent.
    ''' </summary>
    <Column(Storage:="_szPPDebtor", DbType:="VarChar(50)")>  _
    Public Property szPPDebtor() As String
        Get
            Return Me._szPPDebtor
        End Get
        Set
            If (String.Equals(Me._szPPDebtor, value) = false) Then
                Me.SendPropertyChanging
                Me._szPPDebtor = value
                Me.SendPropertyChanged("szPPDebtor")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtPPDebtorDate", DbType:="DateTime")>  _
    Public Property dtPPDebtorDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPDebtorDate
        End Get
        Set
            If (Me._dtPPDebtorDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtPPDebtorDate = value
                Me.SendPropertyChanged("dtPPDebtorDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_szPPOther", DbType:="VarChar(50)")>  _
    Public Property szPPOther() As String
        Get
            Return Me._szPPOther
        End Get
        Set
            If (String.Equals(Me._szPPOther, value) = false) Then
                Me.SendPropertyChanging
                Me._szPPOther = value
                Me.SendPropertyChanged("szPPOther")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtPPOtherDate", DbType:="DateTime")>  _
    Public Property dtPPOtherDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPOtherDate
        End Get
        Set
            If (Me._dtPPOtherDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtPPOtherDate = value
                Me.SendPropertyChanged("dtPPOtherDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_szPPWitness", DbType:="VarChar(50)")>  _
    Public Property szPPWitness() As String
        Get
            Return Me._szPPWitness
        End Get
        Set
            If (String.Equals(Me._szPPWitness, value) = false) Then
                Me.SendPropertyChanging
                Me._szPPWitness = value
                Me.SendPropertyChanged("szPPWitness")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtPPWitnessDate", DbType:="DateTime")>  _
    Public Property dtPPWitnessDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPWitnessDate
        End Get
        Set
            If (Me._dtPPWitnessDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtPPWitnessDate = value
                Me.SendPropertyChanged("dtPPWitnessDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Limited to 50 characters by the VarChar(50) column. As with the other text columns, the
    ''' length is enforced only when the row reaches the database.
    ''' </summary>
    <Column(Storage:="_szScheduledBy", DbType:="VarChar(50)")>  _
    Public Property szScheduledBy() As String
        Get
            Return Me._szScheduledBy
        End Get
        Set
            If (String.Equals(Me._szScheduledBy, value) = false) Then
                Me.SendPropertyChanging
                Me._szScheduledBy = value
                Me.SendPropertyChanged("szScheduledBy")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This and the insert, update and concurrency columns below are plain mapped values. No code
    ''' in this class fills them, so the caller must set them before submitting.
    ''' </summary>
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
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
        Set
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
        Set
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
        Set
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
        Set
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Not marked IsVersion, so LINQ to SQL neither increments it nor uses it alone for conflict
    ''' detection. It is checked on update like the other columns.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' UpdateCheck.Never keeps this Image column out of the WHERE clause of updates and deletes,
    ''' since SQL Server cannot compare image values there. As a result, a concurrent change to only
    ''' a signature is not detected as a conflict.
    ''' </summary>
    <Column(Storage:="_imgPPDebtorSignature", DbType:="Image", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property imgPPDebtorSignature() As System.Data.Linq.Binary
        Get
            Return Me._imgPPDebtorSignature
        End Get
        Set
            ' Shared Object.Equals treats two Nothing values as equal and Nothing against a Binary
            ' as different; otherwise Binary.Equals compares the bytes. Assigning a new Binary
            ' with the same content therefore raises no events.
            If (Object.Equals(Me._imgPPDebtorSignature, value) = false) Then
                Me.SendPropertyChanging
                Me._imgPPDebtorSignature = value
                Me.SendPropertyChanged("imgPPDebtorSignature")
            End If
        End Set
    End Property
    
    <Column(Storage:="_imgPPOtherSignature", DbType:="Image", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property imgPPOtherSignature() As System.Data.Linq.Binary
        Get
            Return Me._imgPPOtherSignature
        End Get
        Set
            If (Object.Equals(Me._imgPPOtherSignature, value) = false) Then
                Me.SendPropertyChanging
                Me._imgPPOtherSignature = value
                Me.SendPropertyChanged("imgPPOtherSignature")
            End If
        End Set
    End Property
    
    <Column(Storage:="_imgPPWitnessSignature", DbType:="Image", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property imgPPWitnessSignature() As System.Data.Linq.Binary
        Get
            Return Me._imgPPWitnessSignature
        End Get
        Set
            If (Object.Equals(Me._imgPPWitnessSignature, value) = false) Then
                Me.SendPropertyChanging
                Me._imgPPWitnessSignature = value
                Me.SendPropertyChanged("imgPPWitnessSignature")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Kept separately from lPPStatusID. Changing the status does not set this date, so callers
    ''' update both when they need them to agree.
    ''' </summary>
    <Column(Storage:="_dtPPStatusDate", DbType:="DateTime")>  _
    Public Property dtPPStatusDate() As System.Nullable(Of Date)
        Get
            Return Me._dtPPStatusDate
        End Get
        Set
            If (Me._dtPPStatusDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtPPStatusDate = value
                Me.SendPropertyChanged("dtPPStatusDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Each setter calls this before writing its field. It raises only when the Visual Basic
    ''' generated delegate field PropertyChangingEvent is not Nothing. An override that skips this
    ''' base call leaves a DataContext unaware that the field is about to change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, tblAssetPersonalProperty_All1.emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each setter calls this after writing its field, passing the exact property name. A new args
    ''' object is built on each call, unlike the shared changing args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

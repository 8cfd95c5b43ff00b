' Maps each row of dbo.tblIRepoCompanyLocationRelationship to one object whose properties stand
' for its columns, with each column's type and key role given in the ColumnAttribute on the
' property. Every setter follows the same steps: compare with the stored value, raise
' PropertyChanging, store the value, then raise PropertyChanged with the property name. A
' DataContext tracking the object listens to these events to learn which rows were modified before
' it writes them back on SubmitChanges. LINQ to SQL fills the private fields named by each
' attribute's Storage directly when it loads a row, so loading raises no events.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblIRepoCompanyLocationRelationship")>  _
Partial Public Class tblIRepoCompanyLocationRelationship_All
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared PropertyChangingEventArgs with an empty property name is reused for every
    ''' changing notification, so no object is allocated per set. As a result, a handler cannot
    ''' learn from these args which property is about to change and has to wait for PropertyChanged.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Identity key of the row; on a new object it stays 0 until the row has been inserted and the
    ''' generated value has been read back.
    ''' </summary>
    Private _lIRepoCompanyLocationRelationshipID As Integer
    
    Private _lOCID As Integer
    
    ''' <summary>
    ''' Fields typed Nullable map to columns that allow NULL: Nothing here is stored as NULL, and a
    ''' NULL column loads as Nothing, while the plain Integer and Byte fields map to NOT NULL
    ''' columns and cannot hold NULL.
    ''' </summary>
    Private _lORID As Global.System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _lIRepoCompanyLocationID As Integer
    
    Private _lBrivaNoCompanyID As Integer
    
    Private _lBrivaNoClientCompanyID As Integer
    
    Private _lBrivaNoClientLocationID As Integer
    
    ''' <summary>
    ''' Held as Byte, so only 0 to 255 fit, matching TinyInt; a new object starts at 0 and is saved
    ''' as 0 unless it is set.
    ''' </summary>
    Private _bytRelationshipDisabled As Byte
    
    Private _dtLastSyncDate As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' The string columns are VarChar(50); the setters do not check length, so a longer value
    ''' reaches the database as is when changes are submitted.
    ''' </summary>
    Private _szInsertID As String
    
    Private _dtInsertDate As Global.System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As Global.System.Nullable(Of Date)
    
    ''' <summary>
    ''' SmallInt maps to Short, with a range of -32768 to 32767; the attribute sets no version
    ''' option, so this value is saved like any other column.
    ''' </summary>
    Private _iConcurrencyID As Global.System.Nullable(Of Short)
    
    Private _szVendorID As String
    
    Private _szRemitID As String
    
    Private _bytNASRelationship As Global.System.Nullable(Of Byte)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated
    End Sub
    #End Region
    
    ''' <summary>
    ''' Fields keep their language defaults: Integer and Byte are 0, Nullable and String are
    ''' Nothing. OnCreated then runs any setup a partial part supplies, and the call is dropped if
    ''' no part implements it.
    ''' </summary>
    Public Sub New()
        MyBase.New
        OnCreated
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated means the database supplies this value on insert, and AutoSync.OnInsert makes
    ''' LINQ to SQL read the new identity back into the field after SubmitChanges, so code can use
    ''' the key right after submitting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoCompanyLocationRelationshipID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lIRepoCompanyLocationRelationshipID() As Integer
        Get
            Return Me._lIRepoCompanyLocationRelationshipID
        End Get
        Set
            ' The equality test skips both events when the value is unchanged: setting 5 over a
            ' stored 5 does nothing and no listener is notified.
            If ((Me._lIRepoCompanyLocationRelationshipID = value)  _
                        = false) Then
                ' PropertyChanging fires before the field is written, so a listener still sees the
                ' old value; PropertyChanged fires after the write.
                Me.SendPropertyChanging
                Me._lIRepoCompanyLocationRelationshipID = value
                Me.SendPropertyChanged("lIRepoCompanyLocationRelationshipID")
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
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As Global.System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and treats Nothing as different
            ' from any number, so Nothing over Nothing raises no events, while 3 over Nothing, or
            ' Nothing over 3, raises both.
            If (Me._lORID.Equals(value) = false) Then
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
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIRepoCompanyLocationID", DbType:="Int NOT NULL")>  _
    Public Property lIRepoCompanyLocationID() As Integer
        Get
            Return Me._lIRepoCompanyLocationID
        End Get
        Set
            If ((Me._lIRepoCompanyLocationID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lIRepoCompanyLocationID = value
                Me.SendPropertyChanged("lIRepoCompanyLocationID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBrivaNoCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lBrivaNoCompanyID() As Integer
        Get
            Return Me._lBrivaNoCompanyID
        End Get
        Set
            If ((Me._lBrivaNoCompanyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lBrivaNoCompanyID = value
                Me.SendPropertyChanged("lBrivaNoCompanyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBrivaNoClientCompanyID", DbType:="Int NOT NULL")>  _
    Public Property lBrivaNoClientCompanyID() As Integer
        Get
            Return Me._lBrivaNoClientCompanyID
        End Get
        Set
            If ((Me._lBrivaNoClientCompanyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lBrivaNoClientCompanyID = value
                Me.SendPropertyChanged("lBrivaNoClientCompanyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lBrivaNoClientLocationID", DbType:="Int NOT NULL")>  _
    Public Property lBrivaNoClientLocationID() As Integer
        Get
            Return Me._lBrivaNoClientLocationID
        End Get
        Set
            If ((Me._lBrivaNoClientLocationID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lBrivaNoClientLocationID = value
                Me.SendPropertyChanged("lBrivaNoClientLocationID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytRelationshipDisabled", DbType:="TinyInt NOT NULL")>  _
    Public Property bytRelationshipDisabled() As Byte
        Get
            Return Me._bytRelationshipDisabled
        End Get
        Set
            If ((Me._bytRelationshipDisabled = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._bytRelationshipDisabled = value
                Me.SendPropertyChanged("bytRelationshipDisabled")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' A Date before 1753, for example Date.MinValue, is outside the SQL DateTime range;
            ' this setter accepts it, so such a value fails only when it is sent to the database.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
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
            ' String.Equals compares ordinally and accepts Nothing on either side: "abc" over
            ' "ABC" counts as a change, as does Nothing over an empty string, while Nothing over
            ' Nothing does not.
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As Global.System.Nullable(Of Date)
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As Global.System.Nullable(Of Date)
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As Global.System.Nullable(Of Short)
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVendorID", DbType:="VarChar(50)")>  _
    Public Property szVendorID() As String
        Get
            Return Me._szVendorID
        End Get
        Set
            If (String.Equals(Me._szVendorID, value) = false) Then
                Me.SendPropertyChanging
                Me._szVendorID = value
                Me.SendPropertyChanged("szVendorID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRemitID", DbType:="VarChar(50)")>  _
    Public Property szRemitID() As String
        Get
            Return Me._szRemitID
        End Get
        Set
            If (String.Equals(Me._szRemitID, value) = false) Then
                Me.SendPropertyChanging
                Me._szRemitID = value
                Me.SendPropertyChanged("szRemitID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytNASRelationship", DbType:="TinyInt")>  _
    Public Property bytNASRelationship() As Global.System.Nullable(Of Byte)
        Get
            Return Me._bytNASRelationship
        End Get
        Set
            ' Nothing and 0 are different values here, so changing NULL to 0 raises both events.
            If (Me._bytNASRelationship.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytNASRelationship = value
                Me.SendPropertyChanged("bytNASRelationship")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A DataContext that tracks this object subscribes here, and the notice tells it that the
    ''' object is about to be modified.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised with the name of the changed property, which lets bound controls or other listeners
    ''' refresh just that value.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB declares for the PropertyChanging
        ' event; Nothing means no handler is attached, and the raise is skipped.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Overridable, so a derived class can intercept or add to notifications; unlike the changing
    ''' side, this builds a new args object carrying propertyName on each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

' Maps one row of the dbo.tblKeyCodesExternalRequest table to an object for LINQ to SQL, with one
' property per column and a private backing field behind each. The column attributes name those
' backing fields as storage, so the framework fills them directly when it loads rows, and those
' loads raise no events. Code that assigns through a public property goes through a setter that
' compares the new value with the stored one. Only on a real change does it raise
' PropertyChanging, store the value and then raise PropertyChanged, and that order lets a change
' tracker capture the old state before it is overwritten.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' The table name in this attribute ties the class to its table; the class name plays no part in
''' the mapping, so renaming the class leaves the mapped table unchanged.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblKeyCodesExternalRequest")> _
Public Class tblKeyCodesExternalRequest_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared, read-only-in-practice argument object is reused for every PropertyChanging
    ''' event on every instance, so no allocation happens per set; because its property name is
    ''' empty, handlers of PropertyChanging cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Stays 0 on a new object until an insert is submitted, because the database generates the
    ''' value and the property mapping reads it back.
    ''' </summary>
    Private _lKeyCodesExternalRequestID As Integer

    Private _szExternalID As String

    Private _lKeycodeVendorID As Integer

    Private _sAssignmentID As String

    Private _szCompanyName As String

    Private _szVIN As String

    Private _lStatusID As Integer

    Private _szProductType As String

    Private _szCode As String

    ''' <summary>
    ''' Money columns map to nullable Decimal so a database NULL stays Nothing and is not turned
    ''' into 0.
    ''' </summary>
    Private _cSubTotal As System.Nullable(Of Decimal)

    Private _cShipping As System.Nullable(Of Decimal)

    Private _cTotal As System.Nullable(Of Decimal)

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Mapped as an ordinary SmallInt column with no version or concurrency-check setting in its
    ''' attribute, so LINQ to SQL treats it like any other value here.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _dtHoldUntilDate As System.Nullable(Of Date)

    ''' <summary>
    ''' TinyInt maps to Byte, so the property holds only 0 through 255 or Nothing; assigning a wider
    ''' value requires a conversion, which overflows outside that range.
    ''' </summary>
    Private _bytKeysReceived As System.Nullable(Of Byte)

    Private _bytKeysWorked As System.Nullable(Of Byte)

    Private _sAssetID As String

    ''' <summary>
    ''' Both events are raised only from the two Send methods at the end of the class, and each
    ''' setter calls them in the order PropertyChanging, then PropertyChanged.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
#Disable Warning IDE1006
    ''' <summary>
    ''' Sets no defaults, so every Integer field starts at 0 and every String or Nullable field
    ''' starts as Nothing until a load or an assignment fills it.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
#Enable Warning IDE1006

#Disable Warning IDE1006
    ''' <summary>
    ''' IsDbGenerated with AutoSync OnInsert means the value is not sent on insert and is copied
    ''' back from the database into _lKeyCodesExternalRequestID after the insert; as the primary key
    ''' it is also what identifies the row for updates and deletes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lKeyCodesExternalRequestID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property lKeyCodesExternalRequestID() As Integer
#Enable Warning IDE1006
        Get
            Return Me._lKeyCodesExternalRequestID
        End Get
        Set
            ' Plain Integer comparison, so assigning the current value again, for example 5 over
            ' 5, raises no events and does not mark the object as changed.
            If ((Me._lKeyCodesExternalRequestID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lKeyCodesExternalRequestID = value
                Me.SendPropertyChanged("lKeyCodesExternalRequestID")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    ''' <summary>
    ''' CanBeNull false records that the column is NOT NULL, but the setter does not reject Nothing
    ''' or check the 50-character length; only the database enforces those limits when changes are
    ''' submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szExternalID", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szExternalID() As String
#Enable Warning IDE1006
        Get
            Return Me._szExternalID
        End Get
        Set
            ' The shared String.Equals compares ordinally and accepts Nothing on either side:
            ' "abc" over "ABC" counts as a change, and Nothing over "" also counts as a change,
            ' since the two are not equal.
            If (String.Equals(Me._szExternalID, value) = false) Then
                Me.SendPropertyChanging
                Me._szExternalID = value
                Me.SendPropertyChanged("szExternalID")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lKeycodeVendorID", DbType:="Int NOT NULL")> _
    Public Property lKeycodeVendorID() As Integer
#Enable Warning IDE1006
        Get
            Return Me._lKeycodeVendorID
        End Get
        Set
            If ((Me._lKeycodeVendorID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lKeycodeVendorID = value
                Me.SendPropertyChanged("lKeycodeVendorID")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    ''' <summary>
    ''' Char(36) is a fixed-width column, so values read back from the database may be padded with
    ''' spaces to 36 characters, and a padded value compared with an unpadded one in the setter
    ''' counts as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")> _
    Public Property sAssignmentID() As String
#Enable Warning IDE1006
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCompanyName", DbType:="VarChar(100)")> _
    Public Property szCompanyName() As String
#Enable Warning IDE1006
        Get
            Return Me._szCompanyName
        End Get
        Set
            If (String.Equals(Me._szCompanyName, value) = false) Then
                Me.SendPropertyChanging
                Me._szCompanyName = value
                Me.SendPropertyChanged("szCompanyName")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    ''' <summary>
    ''' As with szExternalID, the NOT NULL and 20-character limits come from the column definition
    ''' alone; this setter passes any string through.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szVIN", DbType:="VarChar(20) NOT NULL", CanBeNull:=false)> _
    Public Property szVIN() As String
#Enable Warning IDE1006
        Get
            Return Me._szVIN
        End Get
        Set
            If (String.Equals(Me._szVIN, value) = false) Then
                Me.SendPropertyChanging
                Me._szVIN = value
                Me.SendPropertyChanged("szVIN")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lStatusID", DbType:="Int NOT NULL")> _
    Public Property lStatusID() As Integer
#Enable Warning IDE1006
        Get
            Return Me._lStatusID
        End Get
        Set
            If ((Me._lStatusID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lStatusID = value
                Me.SendPropertyChanged("lStatusID")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szProductType", DbType:="VarChar(50)")> _
    Public Property szProductType() As String
#Enable Warning IDE1006
        Get
            Return Me._szProductType
        End Get
        Set
            If (String.Equals(Me._szProductType, value) = false) Then
                Me.SendPropertyChanging
                Me._szProductType = value
                Me.SendPropertyChanged("szProductType")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szCode", DbType:="VarChar(100)")> _
    Public Property szCode() As String
#Enable Warning IDE1006
        Get
            Return Me._szCode
        End Get
        Set
            If (String.Equals(Me._szCode, value) = false) Then
                Me.SendPropertyChanging
                Me._szCode = value
                Me.SendPropertyChanged("szCode")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    ''' <summary>
    ''' Nullable.Equals treats two Nothing values as equal and Nothing against any value as unequal,
    ''' so setting 0D over Nothing raises both events, while setting Nothing over Nothing does not.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cSubTotal", DbType:="Money")> _
    Public Property cSubTotal() As System.Nullable(Of Decimal)
#Enable Warning IDE1006
        Get
            Return Me._cSubTotal
        End Get
        Set
            ' Decimal equality ignores scale, so assigning 1.50D over 1.5D is treated as no change
            ' and raises no events.
            If (Me._cSubTotal.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cSubTotal = value
                Me.SendPropertyChanged("cSubTotal")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cShipping", DbType:="Money")> _
    Public Property cShipping() As System.Nullable(Of Decimal)
#Enable Warning IDE1006
        Get
            Return Me._cShipping
        End Get
        Set
            If (Me._cShipping.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cShipping = value
                Me.SendPropertyChanged("cShipping")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cTotal", DbType:="Money")> _
    Public Property cTotal() As System.Nullable(Of Decimal)
#Enable Warning IDE1006
        Get
            Return Me._cTotal
        End Get
        Set
            If (Me._cTotal.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._cTotal = value
                Me.SendPropertyChanged("cTotal")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    ''' <summary>
    ''' The setter does not fill these audit dates or IDs; whatever stores an insert or update time
    ''' must assign them itself.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
#Enable Warning IDE1006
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

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
    Public Property szInsertID() As String
#Enable Warning IDE1006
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

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
#Enable Warning IDE1006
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

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
    Public Property szLastUpdateID() As String
#Enable Warning IDE1006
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

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
#Enable Warning IDE1006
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

#Disable Warning IDE1006
    ''' <summary>
    ''' Nullable(Of Short) matches SmallInt, so a database NULL and 0 stay distinct values here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
#Enable Warning IDE1006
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

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtHoldUntilDate", DbType:="DateTime")> _
    Public Property dtHoldUntilDate() As System.Nullable(Of Date)
#Enable Warning IDE1006
        Get
            Return Me._dtHoldUntilDate
        End Get
        Set
            If (Me._dtHoldUntilDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtHoldUntilDate = value
                Me.SendPropertyChanged("dtHoldUntilDate")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    ''' <summary>
    ''' Received and worked counts are independent columns; nothing in this class keeps
    ''' bytKeysWorked at or below bytKeysReceived.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytKeysReceived", DbType:="TinyInt")> _
    Public Property bytKeysReceived() As System.Nullable(Of Byte)
#Enable Warning IDE1006
        Get
            Return Me._bytKeysReceived
        End Get
        Set
            If (Me._bytKeysReceived.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytKeysReceived = value
                Me.SendPropertyChanged("bytKeysReceived")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytKeysWorked", DbType:="TinyInt")> _
    Public Property bytKeysWorked() As System.Nullable(Of Byte)
#Enable Warning IDE1006
        Get
            Return Me._bytKeysWorked
        End Get
        Set
            If (Me._bytKeysWorked.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._bytKeysWorked = value
                Me.SendPropertyChanged("bytKeysWorked")
            End If

        End Set
    End Property

#Disable Warning IDE1006
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36)")> _
    Public Property sAssetID() As String
#Enable Warning IDE1006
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

    ''' <summary>
    ''' Overridable so a derived class can add behavior before a change; an override that skips the
    ''' base call stops the PropertyChanging event from being raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the
        ' event, and it is Nothing when no handler is attached, in which case the event is not
        ' raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called only after the backing field has been updated, so handlers that read the named
    ''' property see the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing event, this allocates fresh arguments carrying the exact
            ' property name passed by the setter, so a misspelled name here would point listeners
            ' at the wrong property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class

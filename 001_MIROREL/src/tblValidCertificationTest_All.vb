' Maps a row of dbo.tblValidCertificationTest to a LINQ to SQL entity, the type that the
' certification-test DataContext returns from tblValidCertificationTest_Alls. Each property stores
' into the private field named by its Column attribute. When the incoming value differs, the
' setter raises PropertyChanging, writes the field, then raises PropertyChanged. A DataContext
' tracking the object uses the first event to keep original values, and SubmitChanges turns the
' differences into INSERT or UPDATE statements. The key is not generated by the database, so code
' creating rows must assign it.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidCertificationTest")> _
Public Class tblValidCertificationTest_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty name is reused for every changing notification. The
    ''' tracker only needs to know that the entity is about to change, so no per-set allocation is
    ''' made.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Holds a key that the caller supplies. A new entity left unassigned is inserted with key 0,
    ''' and an insert whose key already exists in the table fails.
    ''' </summary>
    Private _lTestID As Integer

    Private _szTestName As String

    Private _szTestDescription As String

    ''' <summary>
    ''' Integer fields cannot hold Nothing, so an NOT NULL int column that is not set before insert
    ''' is written as 0.
    ''' </summary>
    Private _lTestCompanyID As Integer

    Private _lInternalID As Integer

    Private _szExternalID As String

    ''' <summary>
    ''' SmallInt in the database, so values outside -32768 to 32767 cannot be assigned through the
    ''' Short property.
    ''' </summary>
    Private _iSequence As Short

    ''' <summary>
    ''' Nullable fields pair with columns that lack NOT NULL, and Nothing in them is written as
    ''' NULL.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

    ''' <summary>
    ''' Without IsDbGenerated, the key is sent in the INSERT exactly as set. LINQ to SQL also uses
    ''' it to match objects to rows, so within one context the key identifies the tracked instance
    ''' for that row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTestID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lTestID() As Integer
        Get
            Return Me._lTestID
        End Get
        Set(ByVal value As Integer)
            ' An equal value skips both events: assigning 12 when the field already holds 12
            ' leaves the entity unmodified in the tracker.
            If ((Me._lTestID = value) _
                        = False) Then
                ' Runs before the assignment so the tracker can copy the value still in the field.
                ' Raising it afterwards would record the new value as the original, and
                ' SubmitChanges could miss the edit.
                Me.SendPropertyChanging()
                Me._lTestID = value
                ' Raised after the write so handlers read the new value when they query the
                ' property.
                Me.SendPropertyChanged("lTestID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' CanBeNull False matches the NOT NULL column, so a name must be set before submit, within the
    ''' 50 characters declared.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTestName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szTestName() As String
        Get
            Return Me._szTestName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szTestName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szTestName = value
                Me.SendPropertyChanged("szTestName")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Nullable and sized to 1024 characters, so Nothing is a valid value and is stored as NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szTestDescription", DbType:="VarChar(1024)")> _
    Public Property szTestDescription() As String
        Get
            Return Me._szTestDescription
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and handles Nothing. Changing "Test" to "test" raises
            ' events, and Nothing to an empty string is also treated as a change.
            If (String.Equals(Me._szTestDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._szTestDescription = value
                Me.SendPropertyChanged("szTestDescription")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lTestCompanyID", DbType:="Int NOT NULL")> _
    Public Property lTestCompanyID() As Integer
        Get
            Return Me._lTestCompanyID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lTestCompanyID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lTestCompanyID = value
                Me.SendPropertyChanged("lTestCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lInternalID", DbType:="Int NOT NULL")> _
    Public Property lInternalID() As Integer
        Get
            Return Me._lInternalID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lInternalID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lInternalID = value
                Me.SendPropertyChanged("lInternalID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Declared NOT NULL like the name, so a row submitted with Nothing here fails. An empty string
    ''' is still accepted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szExternalID", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szExternalID() As String
        Get
            Return Me._szExternalID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szExternalID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szExternalID = value
                Me.SendPropertyChanged("szExternalID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable equality treats two missing dates as equal and compares present ones to the
            ' tick, so a date one second later counts as a change.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")> _
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only an ordinary nullable column. No member is marked IsVersion, so the default update check
    ''' relies on the original values of the columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Skips raising when no handler is attached, which it checks through VB's hidden
    ''' PropertyChangingEvent field. It is Overridable so derived types can extend it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Allocates fresh args carrying the property name for each change, and only when someone is
    ''' listening.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

' Two LINQ to SQL entity classes map the same table, dbo.tblUserTimeRestrictions.
' tblUserTimeRestrictions_List maps a smaller set of columns, and tblUserTimeRestrictions_All maps
' every column, including the day and time window and the audit and sync fields. Every property
' setter follows one pattern: compare the new value with the stored field, and only if they differ
' raise PropertyChanging, write the field, then raise PropertyChanged with the property name. A
' DataContext relies on that pair of events to mark the entity as modified before SubmitChanges.
' The Column attributes name the private fields as Storage, so LINQ to SQL fills those fields
' directly when it reads rows, and no change events fire during loading.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' Maps only a subset of the table's columns, so queries through this class select only these
''' columns and updates can change only these.
''' </summary>
<Table(Name:="dbo.tblUserTimeRestrictions")> _
Public Class tblUserTimeRestrictions_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so no new object is allocated on each set; listeners learn which entity is about to change
    ''' but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity key; holds 0 until the database assigns a value on insert.
    ''' </summary>
    Private _lUserTimeRestrictionID As Integer

    Private _lOCID As Integer

    Private _lOLID As Integer

    Private _lUserID As Integer

    ''' <summary>
    ''' Nullable because the DateTime column allows NULL; Nothing here is stored as NULL.
    ''' </summary>
    Private _dtStartDate As System.Nullable(Of Date)

    Private _dtEndDate As System.Nullable(Of Date)

    ''' <summary>
    ''' The nullable Int columns from here on accept Nothing, which is written as NULL.
    ''' </summary>
    Private _lRestrictionTypeID As System.Nullable(Of Integer)

    Private _lAssignmentTypeID As System.Nullable(Of Integer)

    Private _lSystemID As System.Nullable(Of Integer)

    Private _lUserTypeID As System.Nullable(Of Integer)

    Private _lClientID As System.Nullable(Of Integer)

    Private _lTimezoneID As System.Nullable(Of Integer)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' IsDbGenerated keeps this value out of the INSERT, and AutoSync.OnInsert makes LINQ to SQL
    ''' read the generated identity back into _lUserTimeRestrictionID after the insert.
    ''' </summary>
    <Column(Storage:="_lUserTimeRestrictionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lUserTimeRestrictionID() As Integer
        Get
            Return Me._lUserTimeRestrictionID
        End Get
        Set(value As Integer)
            ' Writing the same value again raises no events and leaves the entity unmodified; only
            ' a real change reaches the notifications.
            If ((Me._lUserTimeRestrictionID = value) _
                        = False) Then
                ' PropertyChanging fires before the field is overwritten, so a change tracker can
                ' still see the old state; PropertyChanged follows the write.
                Me.SendPropertyChanging()
                Me._lUserTimeRestrictionID = value
                Me.SendPropertyChanged("lUserTimeRestrictionID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lUserID", DbType:="Int NOT NULL")>
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set(value As Integer)
            If ((Me._lUserID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtStartDate", DbType:="DateTime")>
    Public Property dtStartDate() As System.Nullable(Of Date)
        Get
            Return Me._dtStartDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Nullable.Equals gives a definite Boolean: two Nothing values are equal, and Nothing
            ' against a value is unequal. VB's = on two Nullables would yield Nothing whenever
            ' either side is Nothing, and that would read as False here.
            If (Me._dtStartDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtStartDate = value
                Me.SendPropertyChanged("dtStartDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtEndDate", DbType:="DateTime")>
    Public Property dtEndDate() As System.Nullable(Of Date)
        Get
            Return Me._dtEndDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Clearing a stored end date to Nothing counts as a change and raises both events;
            ' setting Nothing over Nothing raises none.
            If (Me._dtEndDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtEndDate = value
                Me.SendPropertyChanged("dtEndDate")
            End If
        End Set
    End Property

    <Column(Storage:="_lRestrictionTypeID", DbType:="Int")>
    Public Property lRestrictionTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lRestrictionTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Same Equals rule as the dates, for example a stored 3 with a new value of 3 gives
            ' True and nothing happens, while a stored 3 with Nothing gives False and the field is
            ' cleared.
            If (Me._lRestrictionTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lRestrictionTypeID = value
                Me.SendPropertyChanged("lRestrictionTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int")>
    Public Property lAssignmentTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lAssignmentTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lSystemID", DbType:="Int")>
    Public Property lSystemID() As System.Nullable(Of Integer)
        Get
            Return Me._lSystemID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lSystemID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lSystemID = value
                Me.SendPropertyChanged("lSystemID")
            End If
        End Set
    End Property

    <Column(Storage:="_lUserTypeID", DbType:="Int")>
    Public Property lUserTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lUserTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lUserTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserTypeID = value
                Me.SendPropertyChanged("lUserTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientID", DbType:="Int")>
    Public Property lClientID() As System.Nullable(Of Integer)
        Get
            Return Me._lClientID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lClientID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientID = value
                Me.SendPropertyChanged("lClientID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTimezoneID", DbType:="Int")>
    Public Property lTimezoneID() As System.Nullable(Of Integer)
        Get
            Return Me._lTimezoneID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lTimezoneID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lTimezoneID = value
                Me.SendPropertyChanged("lTimezoneID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raises only when at least one handler is attached. It is Overridable, so a derived class can
    ''' intercept or extend the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object carrying the property name is built for each raise, unlike the shared
    ''' empty args used for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Sets no fields, so Integer properties start at 0 and nullable ones at Nothing until assigned
    ''' or loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
End Class


''' <summary>
''' Maps every column of the same table, adding the ORID link, the weekly time window, the sync date
''' and the insert and update audit fields to what the _List class carries.
''' </summary>
<Table(Name:="dbo.tblUserTimeRestrictions")> _
Public Class tblUserTimeRestrictions_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lUserTimeRestrictionID As Integer

    Private _lOCID As Integer

    ''' <summary>
    ''' Nullable, unlike lOCID and lOLID, because its column allows NULL.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)

    Private _lOLID As Integer

    Private _lUserID As Integer

    ''' <summary>
    ''' Non-nullable Integer for an Int NOT NULL column; the setter accepts any Integer, with no
    ''' range check.
    ''' </summary>
    Private _lDayofWeek As Integer

    ''' <summary>
    ''' Time NOT NULL maps to TimeSpan. Both times default to TimeSpan.Zero, and nothing here
    ''' requires the start time to be before the end time.
    ''' </summary>
    Private _tStartTime As System.TimeSpan

    Private _tEndTime As System.TimeSpan

    ''' <summary>
    ''' Nullable because the DateTime column allows NULL.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)

    ''' <summary>
    ''' VarChar(50); the setter does not enforce the 50-character limit.
    ''' </summary>
    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    ''' <summary>
    ''' SmallInt maps to Short. The column is not marked IsVersion, so LINQ to SQL does not update
    ''' this value itself; whatever is assigned is written.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)

    Private _dtStartDate As System.Nullable(Of Date)

    Private _dtEndDate As System.Nullable(Of Date)

    Private _lRestrictionTypeID As System.Nullable(Of Integer)

    Private _lAssignmentTypeID As System.Nullable(Of Integer)

    Private _lSystemID As System.Nullable(Of Integer)

    Private _lUserTypeID As System.Nullable(Of Integer)

    Private _lClientID As System.Nullable(Of Integer)

    Private _lTimezoneID As System.Nullable(Of Integer)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same identity handling as the _List class: the value is excluded from the INSERT and read
    ''' back after it.
    ''' </summary>
    <Column(Storage:="_lUserTimeRestrictionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lUserTimeRestrictionID() As Integer
        Get
            Return Me._lUserTimeRestrictionID
        End Get
        Set(value As Integer)
            If ((Me._lUserTimeRestrictionID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lUserTimeRestrictionID = value
                Me.SendPropertyChanged("lUserTimeRestrictionID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")>
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(value As Integer)
            If ((Me._lOCID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lORID", DbType:="Int")>
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Equals is used because = on Nullable(Of Integer) would return Nothing when either
            ' side is Nothing.
            If (Me._lORID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")>
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(value As Integer)
            If ((Me._lOLID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lUserID", DbType:="Int NOT NULL")>
    Public Property lUserID() As Integer
        Get
            Return Me._lUserID
        End Get
        Set(value As Integer)
            If ((Me._lUserID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lUserID = value
                Me.SendPropertyChanged("lUserID")
            End If
        End Set
    End Property

    <Column(Storage:="_lDayofWeek", DbType:="Int NOT NULL")>
    Public Property lDayofWeek() As Integer
        Get
            Return Me._lDayofWeek
        End Get
        Set(value As Integer)
            ' Plain Integer comparison; any difference, including a negative value, counts as a
            ' change.
            If ((Me._lDayofWeek = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._lDayofWeek = value
                Me.SendPropertyChanged("lDayofWeek")
            End If
        End Set
    End Property

    <Column(Storage:="_tStartTime", DbType:="Time NOT NULL")>
    Public Property tStartTime() As System.TimeSpan
        Get
            Return Me._tStartTime
        End Get
        Set(value As System.TimeSpan)
            ' TimeSpan equality compares tick counts, so two spans of the same length are equal
            ' however they were built.
            If ((Me._tStartTime = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._tStartTime = value
                Me.SendPropertyChanged("tStartTime")
            End If
        End Set
    End Property

    <Column(Storage:="_tEndTime", DbType:="Time NOT NULL")>
    Public Property tEndTime() As System.TimeSpan
        Get
            Return Me._tEndTime
        End Get
        Set(value As System.TimeSpan)
            If ((Me._tEndTime = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._tEndTime = value
                Me.SendPropertyChanged("tEndTime")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' A stored Nothing and a new Nothing compare equal, so resetting an unset sync date
            ' raises no events.
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            ' Shared String.Equals treats two Nothing values as equal but Nothing and an empty
            ' string as different, so replacing Nothing with an empty string raises both events.
            ' The comparison is ordinal and case-sensitive, so changing only the case of the text
            ' counts as a change.
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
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
        Set(value As String)
            ' Same String.Equals rule as szInsertID.
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            ' Nullable(Of Short).Equals: Nothing compared with Nothing gives no event, while
            ' Nothing compared with 0 is a change.
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    <Column(Storage:="_dtStartDate", DbType:="DateTime")>
    Public Property dtStartDate() As System.Nullable(Of Date)
        Get
            Return Me._dtStartDate
        End Get
        Set(value As System.Nullable(Of Date))
            ' Same nullable date comparison as the _List class, so both mappings decide in the
            ' same way what counts as a change.
            If (Me._dtStartDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtStartDate = value
                Me.SendPropertyChanged("dtStartDate")
            End If
        End Set
    End Property

    <Column(Storage:="_dtEndDate", DbType:="DateTime")>
    Public Property dtEndDate() As System.Nullable(Of Date)
        Get
            Return Me._dtEndDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtEndDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._dtEndDate = value
                Me.SendPropertyChanged("dtEndDate")
            End If
        End Set
    End Property

    <Column(Storage:="_lRestrictionTypeID", DbType:="Int")>
    Public Property lRestrictionTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lRestrictionTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lRestrictionTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lRestrictionTypeID = value
                Me.SendPropertyChanged("lRestrictionTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lAssignmentTypeID", DbType:="Int")>
    Public Property lAssignmentTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lAssignmentTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lAssignmentTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lAssignmentTypeID = value
                Me.SendPropertyChanged("lAssignmentTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lSystemID", DbType:="Int")>
    Public Property lSystemID() As System.Nullable(Of Integer)
        Get
            Return Me._lSystemID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lSystemID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lSystemID = value
                Me.SendPropertyChanged("lSystemID")
            End If
        End Set
    End Property

    <Column(Storage:="_lUserTypeID", DbType:="Int")>
    Public Property lUserTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lUserTypeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lUserTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lUserTypeID = value
                Me.SendPropertyChanged("lUserTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_lClientID", DbType:="Int")>
    Public Property lClientID() As System.Nullable(Of Integer)
        Get
            Return Me._lClientID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lClientID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lClientID = value
                Me.SendPropertyChanged("lClientID")
            End If
        End Set
    End Property

    <Column(Storage:="_lTimezoneID", DbType:="Int")>
    Public Property lTimezoneID() As System.Nullable(Of Integer)
        Get
            Return Me._lTimezoneID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._lTimezoneID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._lTimezoneID = value
                Me.SendPropertyChanged("lTimezoneID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raises only when handlers are attached, always passing the shared empty-name args. The class
    ''' declares no constructor, so the compiler-supplied default leaves all fields at their type
    ''' defaults.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Passes the exact property name string, so listeners that bind by name must match the
    ''' property spelling.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

' Maps one row of the dbo.tblPlacementManagement table to a LINQ to SQL entity. Each property
' reads and writes the private field named in its Column attribute's Storage. Each setter follows
' the same order: it compares the new value with the stored one, raises PropertyChanging, assigns
' the field, then raises PropertyChanged with the property's name. A DataContext uses these two
' events to notice edits and include them in SubmitChanges, so a setter that skips them leaves its
' change unsaved.
Imports System.Data.Linq.Mapping

''' <summary>
''' The Table attribute, not the class name, decides which table is read and written, so the class
''' can be renamed without touching the mapping.
''' </summary>
<Table(Name:="dbo.tblPlacementManagement")> _
Public Class tblPlacementManagement_All
  Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

  ''' <summary>
  ''' One shared instance serves every PropertyChanging raise on every object of this class, so its
  ''' empty name tells listeners only that some property is about to change, not which one.
  ''' </summary>
  Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

  Private _lPlacementManagementID As Integer

  Private _lOCID As Integer

  Private _lORID As System.Nullable(Of Integer)

  Private _lOLID As Integer

  Private _sAssignmentID As String

  Private _lAssignmentPlacementTypeID As System.Nullable(Of Integer)

  Private _dtCompleteClicked As System.Nullable(Of Date)

  Private _lCompletedUsersID As System.Nullable(Of Integer)

  Private _sUserActivitySessionID As String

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
  ''' The database assigns this identity key on insert. AutoSync.OnInsert copies the generated
  ''' number back into _lPlacementManagementID after SubmitChanges inserts the row, so a new object
  ''' reads 0 until then.
  ''' </summary>
  <Column(Storage:="_lPlacementManagementID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
  Public Property lPlacementManagementID() As Integer
    Get
      Return Me._lPlacementManagementID
    End Get
    Set(ByVal value As Integer)
      ' Events are raised only when the value really differs. Setting lPlacementManagementID to
      ' its current value, for example 7 again, raises nothing, so nothing is marked as changed.
      If ((Me._lPlacementManagementID = value) _
          = False) Then

        ' PropertyChanging has to come before the assignment so a listener still sees the old
        ' value when it is told a change is coming.
        Me.SendPropertyChanging()
        Me._lPlacementManagementID = value
        Me.SendPropertyChanged("lPlacementManagementID")
      End If

    End Set
  End Property

  <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
  Public Property lOCID() As Integer
    Get
      Return Me._lOCID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lOCID = value) _
          = False) Then

        Me.SendPropertyChanging()
        Me._lOCID = value
        Me.SendPropertyChanged("lOCID")
      End If

    End Set
  End Property

  <Column(Storage:="_lORID", DbType:="Int")> _
  Public Property lORID() As System.Nullable(Of Integer)
    Get
      Return Me._lORID
    End Get
    Set(ByVal value As System.Nullable(Of Integer))
      ' Nullable.Equals treats two Nothing values as equal and Nothing against 5 as different.
      ' Assigning Nothing to an already empty lORID therefore raises no events.
      If (Me._lORID.Equals(value) = False) Then

        Me.SendPropertyChanging()
        Me._lORID = value
        Me.SendPropertyChanged("lORID")
      End If

    End Set
  End Property

  <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
  Public Property lOLID() As Integer
    Get
      Return Me._lOLID
    End Get
    Set(ByVal value As Integer)
      If ((Me._lOLID = value) _
          = False) Then

        Me.SendPropertyChanging()
        Me._lOLID = value
        Me.SendPropertyChanged("lOLID")
      End If

    End Set
  End Property

  ''' <summary>
  ''' CanBeNull:=False matches the NOT NULL column, so the value must be set before the row is
  ''' submitted. Because the column is fixed-length Char(36), SQL Server pads a shorter value with
  ''' spaces, so "abc" is read back padded to 36 characters.
  ''' </summary>
  <Column(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=False)> _
  Public Property sAssignmentID() As String
    Get
      Return Me._sAssignmentID
    End Get
    Set(ByVal value As String)
      ' The shared String.Equals accepts Nothing on either side and compares ordinally and
      ' case-sensitively. Changing "a" to "A" therefore counts as a change, while Nothing to
      ' Nothing does not.
      If (String.Equals(Me._sAssignmentID, value) = False) Then

        Me.SendPropertyChanging()
        Me._sAssignmentID = value
        Me.SendPropertyChanged("sAssignmentID")
      End If

    End Set
  End Property

  <Column(Storage:="_lAssignmentPlacementTypeID", DbType:="Int")> _
  Public Property lAssignmentPlacementTypeID() As System.Nullable(Of Integer)
    Get
      Return Me._lAssignmentPlacementTypeID
    End Get
    Set(ByVal value As System.Nullable(Of Integer))
      If (Me._lAssignmentPlacementTypeID.Equals(value) = False) Then

        Me.SendPropertyChanging()
        Me._lAssignmentPlacementTypeID = value
        Me.SendPropertyChanged("lAssignmentPlacementTypeID")
      End If

    End Set
  End Property

  <Column(Storage:="_dtCompleteClicked", DbType:="DateTime")> _
  Public Property dtCompleteClicked() As System.Nullable(Of Date)
    Get
      Return Me._dtCompleteClicked
    End Get
    Set(ByVal value As System.Nullable(Of Date))
      ' Date equality compares ticks, so a time that differs only in milliseconds still raises
      ' both events, even though the DateTime column stores less precision.
      If (Me._dtCompleteClicked.Equals(value) = False) Then

        Me.SendPropertyChanging()
        Me._dtCompleteClicked = value
        Me.SendPropertyChanged("dtCompleteClicked")
      End If

    End Set
  End Property

  <Column(Storage:="_lCompletedUsersID", DbType:="Int")> _
  Public Property lCompletedUsersID() As System.Nullable(Of Integer)
    Get
      Return Me._lCompletedUsersID
    End Get
    Set(ByVal value As System.Nullable(Of Integer))
      If (Me._lCompletedUsersID.Equals(value) = False) Then

        Me.SendPropertyChanging()
        Me._lCompletedUsersID = value
        Me.SendPropertyChanged("lCompletedUsersID")
      End If

    End Set
  End Property

  ''' <summary>
  ''' Unlike sAssignmentID, this Char(36) column allows Nothing, because CanBeNull is left at its
  ''' default.
  ''' </summary>
  <Column(Storage:="_sUserActivitySessionID", DbType:="Char(36)")> _
  Public Property sUserActivitySessionID() As String
    Get
      Return Me._sUserActivitySessionID
    End Get
    Set(ByVal value As String)
      If (String.Equals(Me._sUserActivitySessionID, value) = False) Then

        Me.SendPropertyChanging()
        Me._sUserActivitySessionID = value
        Me.SendPropertyChanged("sUserActivitySessionID")
      End If

    End Set
  End Property

  <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
  Public Property dtLastSyncDate() As System.Nullable(Of Date)
    Get
      Return Me._dtLastSyncDate
    End Get
    Set(ByVal value As System.Nullable(Of Date))
      If (Me._dtLastSyncDate.Equals(value) = False) Then

        Me.SendPropertyChanging()
        Me._dtLastSyncDate = value
        Me.SendPropertyChanged("dtLastSyncDate")
      End If

    End Set
  End Property

  <Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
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

  <Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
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

  <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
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

  <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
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
  ''' SmallInt maps to Short, so values must fit between -32768 and 32767. The attribute sets no
  ''' IsVersion flag, so this is written like any other column.
  ''' </summary>
  <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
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

  Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
  Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

  ''' <summary>
  ''' Overridable lets a derived class add work before each change. The shared empty-name arguments
  ''' are passed whatever property is changing.
  ''' </summary>
  Protected Overridable Sub SendPropertyChanging()
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  ''' <summary>
  ''' A new argument object carries the name each setter passes as a literal. Renaming a property
  ''' without updating that string makes bound listeners watch the wrong name.
  ''' </summary>
  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End If
  End Sub

End Class

' Maps rows of dbo.tblValidDebtorType to objects for LINQ to SQL: an ID, a name and a sequence
' number. Each setter writes the field named by its Column Storage attribute and, only when the
' value differs, raises PropertyChanging before the write and PropertyChanged after it.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblValidDebtorType")>
Public Class tblValidDebtorType_ListBox
  Implements INotifyPropertyChanging
  Implements INotifyPropertyChanged

  Dim _lDebtorTypeID As Integer
  <Column(Storage:="_lDebtorTypeID", DBType:="Int NOT NULL", IsPrimaryKey:=True)>
  Public Property lDebtorTypeID() As Integer
    Get
      Return Me._lDebtorTypeID
    End Get
    Set(ByVal value As Integer)
      ' Assigning an equal value raises no events, so the row is not marked as changed.
      If (Me._lDebtorTypeID <> value) Then
        Me.SendPropertyChanging()
        Me._lDebtorTypeID = value
        Me.SendPropertyChanged("lDebtorTypeID")
      End If
    End Set
  End Property

  Dim _szDebtorTypeName As String

  <Column(Storage:="_szDebtorTypeName", DBType:="VarChar(50) NOT NULL", CanBeNull:=False)>
  Public Property szDebtorTypeName() As String
    Get
      Return Me._szDebtorTypeName
    End Get
    Set(ByVal value As String)
      ' The shared String.Equals accepts Nothing on either side, so a null name compares without
      ' throwing.
      If (String.Equals(Me._szDebtorTypeName, value) = False) Then
        Me.SendPropertyChanging()
        Me._szDebtorTypeName = value
        Me.SendPropertyChanged("szDebtorTypeName")
      End If
    End Set
  End Property

  Private _iSequence As Short
  <Column(Storage:="_iSequence", DBType:="SmallInt NOT NULL")>
  Public Property iSequence() As Short
    Get
      Return Me._iSequence
    End Get
    Set(ByVal value As Short)
      If (Me._iSequence <> value) Then
        Me.SendPropertyChanging()
        Me._iSequence = value
        Me.SendPropertyChanged("iSequence")
      End If
    End Set
  End Property

#Region " Change tracking members and methods definitions "

  Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
  Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

  ''' <summary>
  ''' One shared instance serves every property; the empty name signals that the changed property is
  ''' unspecified.
  ''' </summary>
  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
  Protected Overridable Sub SendPropertyChanging()
    ' PropertyChangingEvent is the event's backing delegate; it stays Nothing until a handler
    ' subscribes.
    If (Not (Me.PropertyChangingEvent) Is Nothing) Then
      RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End If
  End Sub

  Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
    If (Not (Me.PropertyChangedEvent) Is Nothing) Then
      RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End If
  End Sub
#End Region

End Class

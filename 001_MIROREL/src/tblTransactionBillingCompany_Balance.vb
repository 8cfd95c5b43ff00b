' Maps one row of dbo.tblTransactionBillingCompany, keyed by a 36-character ID, to an object that
' a LINQ to SQL DataContext can load, track and save. Each setter compares the new value with its
' field and, only when they differ, calls SendPropertyChanging, assigns the field, then calls
' SendPropertyChanged with the property name. Loaded rows fill the private fields named by each
' Column Storage setting, so loading raises no events.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblTransactionBillingCompany")> _
Public Class tblTransactionBillingCompany_Balance
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One instance is shared by every object and call, so PropertyChanging always reports an empty
    ''' property name: handlers learn only that this object is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private _sTransactionBillingCompanyID As String
    Private _lOCID As Integer
    Private _lOLID As Integer
    Private _lBillingStatusID As Integer
    Private _szBillingNote As String
    Private _cBillingBalance As Nullable(Of Decimal)

    ''' <summary>
    ''' As the primary key, this value identifies the row to the DataContext; SQL Server pads a
    ''' Char(36) value shorter than 36 characters with trailing spaces.
    ''' </summary>
    <Column(Storage:="_sTransactionBillingCompanyID", DbType:="Char(36) NOT NULL", IsPrimaryKey:=True, CanBeNull:=False)> _
    Public Property sTransactionBillingCompanyID() As String
        Get
            Return Me._sTransactionBillingCompanyID
        End Get
        Set(ByVal value As String)
            ' String.Equals compares ordinally and accepts Nothing: Nothing to Nothing raises no
            ' events, while "abc" to "ABC" counts as a change.
            If (String.Equals(Me._sTransactionBillingCompanyID, value) = False) Then
                ' Changing is raised before the field is overwritten so a listening change tracker
                ' can still read the old value.
                Me.SendPropertyChanging()
                Me._sTransactionBillingCompanyID = value
                Me.SendPropertyChanged("sTransactionBillingCompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOCID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property

    <Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lOLID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property

    <Column(Storage:="_lBillingStatusID", DbType:="Int NOT NULL")> _
    Public Property lBillingStatusID() As Integer
        Get
            Return Me._lBillingStatusID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lBillingStatusID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lBillingStatusID = value
                Me.SendPropertyChanged("lBillingStatusID")
            End If
        End Set
    End Property


    <Column(Storage:="_szBillingNote", DbType:="VarChar(2048)")> _
    Public Property szBillingNote() As String
        Get
            Return Me._szBillingNote
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szBillingNote, value) = False) Then
                Me.SendPropertyChanging()
                Me._szBillingNote = value
                Me.SendPropertyChanged("szBillingNote")
            End If
        End Set
    End Property

    <Column(Storage:="_cBillingBalance", DbType:="Money")> _
    Public Property cBillingBalance() As Nullable(Of Decimal)
        Get
            Return Me._cBillingBalance
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable.Equals treats two Nothing values as equal and compares decimals by value,
            ' so replacing 5.0 with 5.00 raises no events.
            If (Me._cBillingBalance.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._cBillingBalance = value
                Me.SendPropertyChanged("cBillingBalance")
            End If
        End Set
    End Property


    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The setters pass names as string literals, so renaming a property without updating its
    ''' literal leaves listeners with a stale name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

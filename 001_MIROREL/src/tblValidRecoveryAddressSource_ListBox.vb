' Maps two columns of dbo.tblValidRecoveryAddressSource, the integer key and the source name, to
' an entity that LINQ to SQL can load and track. Each setter compares the new value with the
' stored one. Only when they differ does it raise PropertyChanging before writing the field and
' PropertyChanged after it, so a tracking context and any bound listener learn of the change in
' that order.
Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblValidRecoveryAddressSource")> _
Public Class tblValidRecoveryAddressSource_ListBox
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One reused instance with an empty property name, so PropertyChanging handlers are not told
    ''' which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#Region "Private Fields"
    Private _lValidRecoveryAddressSourceID As Integer

    Private _szRecoveryAddressSourceName As String
#End Region

    Public Sub New()
        MyBase.New()
    End Sub
#Region "Columns"
    <Column(Storage:="_lValidRecoveryAddressSourceID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lValidRecoveryAddressSourceID() As Integer
        Get
            Return Me._lValidRecoveryAddressSourceID
        End Get
        Set(ByVal value As Integer)
            If (Me._lValidRecoveryAddressSourceID <> value) Then
                Me.SendPropertyChanging()
                Me._lValidRecoveryAddressSourceID = value
                Me.SendPropertyChanged("lValidRecoveryAddressSourceID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter itself accepts Nothing; the NOT NULL rule is only declared in the mapping.
    ''' </summary>
    <Column(Storage:="_szRecoveryAddressSourceName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szRecoveryAddressSourceName() As String
        Get
            Return Me._szRecoveryAddressSourceName
        End Get
        Set(ByVal value As String)
            ' String.Equals accepts Nothing on either side, so replacing Nothing with Nothing
            ' raises no events, while going from Nothing to an empty string does.
            If (String.Equals(Me._szRecoveryAddressSourceName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szRecoveryAddressSourceName = value
                Me.SendPropertyChanged("szRecoveryAddressSourceName")
            End If
        End Set
    End Property
#End Region

#Region "INotifyPropertyChanging Members"

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region

#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

End Class

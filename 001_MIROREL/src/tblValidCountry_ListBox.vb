' Maps four columns of dbo.tblValidCountry (key, name, calling code, sequence) to a LINQ to SQL
' entity, returned by ValidCountryDataContext.tblValidCountry_ListBoxes. The setters share one
' pattern: on a differing value they raise PropertyChanging, store the value, then raise
' PropertyChanged naming the property, which is what lets a context track edits to loaded rows.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.tblValidCountry")> _
Public Class tblValidCountry_ListBox
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' Reused for every PropertyChanging event, so the args always carry an empty property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lCountryID As Integer
    
    Private _szCountryName As String
    
    Private _sCountryCallingCode As String
    
    Private _iSequence As Short
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Primary key: the row's identity for change tracking and the column that updates and deletes
    ''' are matched on.
    ''' </summary>
    <Column(Storage:="_lCountryID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lCountryID() As Integer
        Get
            Return Me._lCountryID
        End Get
        Set
            If ((Me._lCountryID = value)  _
                        = false) Then
                        
                Me.SendPropertyChanging
                Me._lCountryID = value
                Me.SendPropertyChanged("lCountryID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_szCountryName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szCountryName() As String
        Get
            Return Me._szCountryName
        End Get
        Set
            If (String.Equals(Me._szCountryName, value) = false) Then
                Me.SendPropertyChanging
                Me._szCountryName = value
                Me.SendPropertyChanged("szCountryName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Char(3) is fixed width, so SQL Server pads short values with spaces: '44' is stored and read
    ''' back as '44 ', and assigning '44' to that loaded value counts as a change because
    ''' String.Equals compares ordinally.
    ''' </summary>
    <Column(Storage:="_sCountryCallingCode", DbType:="Char(3)")>  _
    Public Property sCountryCallingCode() As String
        Get
            Return Me._sCountryCallingCode
        End Get
        Set
            If (String.Equals(Me._sCountryCallingCode, value) = false) Then
                Me.SendPropertyChanging
                Me._sCountryCallingCode = value
                Me.SendPropertyChanged("sCountryCallingCode")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Sequence is a SmallInt, held as Short, so values are limited to -32768 through 32767.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set
            If ((Me._iSequence = value)  _
                        = false) Then
                        
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        ' With no handler attached the delegate field is Nothing and no event is raised.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
                    
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
                    
            ' Raised after the field is stored, so handlers reading the property see the new
            ' value.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
End Class

' Maps only the key, name and sequence columns of dbo.tblValidCompanyType, so queries through this
' entity select just those three columns; each setter raises PropertyChanging, stores the value
' and raises PropertyChanged, but only when the value differs.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.tblValidCompanyType")> _
Public Class tblValidCompanyType_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' Shared across all instances and all properties; its empty property name tells listeners only
    ''' that something on the object is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lCompanyTypeID As Integer
    
    Private _szCompanyTypeName As String
    
    Private _iSequence As Short
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Same key column as tblValidCompanyType_ALL; LINQ to SQL uses it to track the row and to
    ''' target updates and deletes.
    ''' </summary>
    <Column(Storage:="_lCompanyTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property lCompanyTypeID() As Integer
        Get
            Return Me._lCompanyTypeID
        End Get
        Set
            If ((Me._lCompanyTypeID = value)  _
                        = false) Then
                        
                Me.SendPropertyChanging
                Me._lCompanyTypeID = value
                Me.SendPropertyChanged("lCompanyTypeID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_szCompanyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szCompanyTypeName() As String
        Get
            Return Me._szCompanyTypeName
        End Get
        Set
            ' Ordinal comparison that also handles Nothing: Nothing to Nothing is no change, while
            ' Nothing to "" is a change.
            If (String.Equals(Me._szCompanyTypeName, value) = false) Then
                Me.SendPropertyChanging
                Me._szCompanyTypeName = value
                Me.SendPropertyChanged("szCompanyTypeName")
            End If
        End Set
    End Property
    
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")>  _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get
        Set
            ' Short comparison, so for example setting 3 when the field holds 3 raises nothing,
            ' while changing 3 to 4 raises both events.
            If ((Me._iSequence = value)  _
                        = false) Then
                        
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        ' Checks the VB-generated delegate field so the event is raised only when at least one
        ' handler is attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
                    
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
                    
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
End Class

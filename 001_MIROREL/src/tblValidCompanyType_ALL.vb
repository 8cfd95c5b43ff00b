' Maps every shown column of dbo.tblValidCompanyType to a LINQ to SQL entity whose setters report
' changes: each setter compares the new value with its field, and only on a difference raises
' PropertyChanging, stores the value, then raises PropertyChanged with the property's name.
' Raising PropertyChanging before the store lets a change tracker listening on the object capture
' the old state first. The key, name and sequence columns are also mapped by
' tblValidCompanyType_List; this class additionally carries sync, insert, update and concurrency
' columns.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.tblValidCompanyType")> _
Public Class tblValidCompanyType_ALL
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging call, so
    ''' nothing is allocated per change, but listeners cannot learn from it which property is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _lCompanyTypeID As Integer
    
    Private _szCompanyTypeName As String
    
    Private _iSequence As Short
    
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' As the primary key, LINQ to SQL uses this value to identify the row in its identity cache
    ''' and in the WHERE clause of updates and deletes.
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
    
    ''' <summary>
    ''' The mapping marks the column NOT NULL, but the setter itself accepts Nothing; String.Equals
    ''' is ordinal, so changing 'Ltd' to 'LTD' counts as a change and raises both events.
    ''' </summary>
    <Column(Storage:="_szCompanyTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
    Public Property szCompanyTypeName() As String
        Get
            Return Me._szCompanyTypeName
        End Get
        Set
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
            If ((Me._iSequence = value)  _
                        = false) Then
                        
                Me.SendPropertyChanging
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' Nullable Equals treats two Nothings as equal and compares dates only when both have
            ' values, so reassigning Nothing is silent while going from Nothing to any date raises
            ' both events.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            ' String.Equals treats Nothing and an empty string as different, so replacing Nothing
            ' with "" raises both events.
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_dtInsertDate", DbType:="DateTime")>  _
    Public Property dtInsertDate() As System.Nullable(Of Date)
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
    
    <Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
    
    <Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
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
    
    ''' <summary>
    ''' Mapped as a plain nullable SmallInt; nothing here marks it as a version column, so it is
    ''' read and written like any other value.
    ''' </summary>
    <Column(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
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
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field VB generates for the event; it is
        ' Nothing until someone subscribes, so with no listeners the call does nothing.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
                    
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
                    
            ' A new args object is made per call because each one carries the changed property's
            ' name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
End Class

' Maps one row of the user token table to an object that LINQ to SQL can read, track and save.
' Each setter compares the new value with the stored one. Only when they differ does it raise
' PropertyChanging, write the field, then raise PropertyChanged with the property name. That order
' lets a listening data context record original values before the first edit, and an unchanged
' assignment never marks the row dirty.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblUserToken")>  _
Public Class tblUserToken_All
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' One shared instance serves every PropertyChanging event, since the name is always empty
	''' here, so subscribers cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _lUserTokenID As Integer

	Private _lModuleID As Integer

	Private _lUsersID As Integer

	Private _szAuthenticationToken As String

	Private _dtInsertDate As Date

	Private _dtLastUpdateDate As System.Nullable(Of Date)

	Private _iConcurrencyID As System.Nullable(Of Short)

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' The database assigns this identity on insert, and AutoSync.OnInsert copies the new value
    ''' back into the field after SubmitChanges. Until then a new object holds 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTokenID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property lUserTokenID() As Integer
        Get
            Return Me._lUserTokenID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUserTokenID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lUserTokenID = value
                Me.SendPropertyChanged("lUserTokenID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lModuleID", DbType:="Int NOT NULL")> _
    Public Property lModuleID() As Integer
        Get
            Return Me._lModuleID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lModuleID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lModuleID = value
                Me.SendPropertyChanged("lModuleID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int NOT NULL")> _
    Public Property lUsersID() As Integer
        Get
            Return Me._lUsersID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lUsersID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lUsersID = value
                Me.SendPropertyChanged("lUsersID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Must not be Nothing. Nothing in this class checks the length, so the 1024-character limit is
    ''' only enforced by the database on save.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAuthenticationToken", DbType:="VarChar(1024) NOT NULL", CanBeNull:=false)> _
    Public Property szAuthenticationToken() As String
        Get
            Return Me._szAuthenticationToken
        End Get
        Set(ByVal value As String)
            ' String.Equals with two arguments accepts Nothing on either side: Nothing to Nothing
            ' is no change, while Nothing to an empty string is a change.
            If (String.Equals(Me._szAuthenticationToken, value) = false) Then
                Me.SendPropertyChanging
                Me._szAuthenticationToken = value
                Me.SendPropertyChanged("szAuthenticationToken")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date.Compare looks only at ticks, so assigning the same moment with a different Kind counts
    ''' as no change and raises no events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime NOT NULL")> _
    Public Property dtInsertDate() As Date
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As Date)
            If ((Date.Compare(Me._dtInsertDate, value) = 0) _
                        = false) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable Equals treats two empty values as equal and an empty value versus a set one
            ' as different, so clearing a set date raises both events.
            If (Me._dtLastUpdateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No IsVersion or UpdateCheck setting is given, so under the default rules this column is
    ''' compared like the others when an update checks for conflicting edits.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called before the field is written; overridable so a derived class can hook the moment
    ''' before any change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field is written, passing the property's name so listeners know which value
    ''' now differs.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

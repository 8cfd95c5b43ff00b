Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblACAImages")>  _
Partial Public Class tblACAImage_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _lACAImageID As Integer

    Private _lACARecordID As Integer

    Private _sArchiveDataID As String

    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Byte)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnlACAImageIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnlACAImageIDChanged()
    End Sub
    Partial Private Sub OnlACARecordIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnlACARecordIDChanged()
    End Sub
    Partial Private Sub OnsArchiveDataIDChanging(value As String)
    End Sub
    Partial Private Sub OnsArchiveDataIDChanged()
    End Sub
    Partial Private Sub OndtLastSyncDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtLastSyncDateChanged()
    End Sub
    Partial Private Sub OnszInsertIDChanging(value As String)
    End Sub
    Partial Private Sub OnszInsertIDChanged()
    End Sub
    Partial Private Sub OndtInsertDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtInsertDateChanged()
    End Sub
    Partial Private Sub OnszLastUpdateIDChanging(value As String)
    End Sub
    Partial Private Sub OnszLastUpdateIDChanged()
    End Sub
    Partial Private Sub OndtLastUpdateDateChanging(value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OndtLastUpdateDateChanged()
    End Sub
    Partial Private Sub OniConcurrencyIDChanging(value As System.Nullable(Of Byte))
    End Sub
    Partial Private Sub OniConcurrencyIDChanged()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        OnCreated()
    End Sub

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACAImageID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property lACAImageID() As Integer
        Get
            Return Me._lACAImageID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lACAImageID = value) = False) Then
                Me.OnlACAImageIDChanging(value)
                Me.SendPropertyChanging()
                Me._lACAImageID = value
                Me.SendPropertyChanged("lACAImageID")
                Me.OnlACAImageIDChanged()
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lACARecordID", DbType:="Int NOT NULL")>
    Public Property lACARecordID() As Integer
        Get
            Return Me._lACARecordID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lACARecordID = value) = False) Then
                Me.OnlACARecordIDChanging(value)
                Me.SendPropertyChanging()
                Me._lACARecordID = value
                Me.SendPropertyChanged("lACARecordID")
                Me.OnlACARecordIDChanged()
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sArchiveDataID", DbType:="Char(36) NOT NULL", CanBeNull:=False)>
    Public Property sArchiveDataID() As String
        Get
            Return Me._sArchiveDataID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._sArchiveDataID, value) = False) Then
                Me.OnsArchiveDataIDChanging(value)
                Me.SendPropertyChanging()
                Me._sArchiveDataID = value
                Me.SendPropertyChanged("sArchiveDataID")
                Me.OnsArchiveDataIDChanged()
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.OndtLastSyncDateChanging(value)
                Me.SendPropertyChanging()
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
                Me.OndtLastSyncDateChanged()
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.OnszInsertIDChanging(value)
                Me.SendPropertyChanging()
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
                Me.OnszInsertIDChanged()
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.OndtInsertDateChanging(value)
                Me.SendPropertyChanging()
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
                Me.OndtInsertDateChanged()
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.OnszLastUpdateIDChanging(value)
                Me.SendPropertyChanging()
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
                Me.OnszLastUpdateIDChanged()
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.OndtLastUpdateDateChanging(value)
                Me.SendPropertyChanging()
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
                Me.OndtLastUpdateDateChanged()
            End If
        End Set
    End Property

    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="TinyInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Byte)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.OniConcurrencyIDChanging(value)
                Me.SendPropertyChanging()
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
                Me.OniConcurrencyIDChanged()
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

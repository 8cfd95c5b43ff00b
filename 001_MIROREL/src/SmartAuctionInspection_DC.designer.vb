Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.tblSmartAuctionInspection")>  _
Public Class tblSmartAuctionInspection_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _sSmartAuctionInspectionID As String
    
    Private _lOCID As Integer
    
    Private _lORID As System.Nullable(Of Integer)
    
    Private _lOLID As Integer
    
    Private _sAssignmentID As String
    
    Private _sAssetID As String
    
    Private _lSAInpectionCompanyID As System.Nullable(Of Integer)
    
    Private _lSmartAuctionInspectionStatusID As System.Nullable(Of Integer)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    Private _szErrorCode As String
    
    Private _szErrorDescription As String
    
    Private _lOwningCompanyID As System.Nullable(Of Integer)
    
    Private _dtInspectionRecievedDate As System.Nullable(Of Date)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sSmartAuctionInspectionID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sSmartAuctionInspectionID() As String
        Get
            Return Me._sSmartAuctionInspectionID
        End Get
        Set
            If (String.Equals(Me._sSmartAuctionInspectionID, value) = false) Then
                Me.SendPropertyChanging
                Me._sSmartAuctionInspectionID = value
                Me.SendPropertyChanged("sSmartAuctionInspectionID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
    Public Property lORID() As System.Nullable(Of Integer)
        Get
            Return Me._lORID
        End Get
        Set
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36)")>  _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set
            If (String.Equals(Me._sAssetID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSAInpectionCompanyID", DbType:="Int")>  _
    Public Property lSAInpectionCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lSAInpectionCompanyID
        End Get
        Set
            If (Me._lSAInpectionCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSAInpectionCompanyID = value
                Me.SendPropertyChanged("lSAInpectionCompanyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSmartAuctionInspectionStatusID", DbType:="Int")>  _
    Public Property lSmartAuctionInspectionStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lSmartAuctionInspectionStatusID
        End Get
        Set
            If (Me._lSmartAuctionInspectionStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSmartAuctionInspectionStatusID = value
                Me.SendPropertyChanged("lSmartAuctionInspectionStatusID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set
            If (String.Equals(Me._szInsertID, value) = false) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szErrorCode", DbType:="VarChar(50)")>  _
    Public Property szErrorCode() As String
        Get
            Return Me._szErrorCode
        End Get
        Set
            If (String.Equals(Me._szErrorCode, value) = false) Then
                Me.SendPropertyChanging
                Me._szErrorCode = value
                Me.SendPropertyChanged("szErrorCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szErrorDescription", DbType:="VarChar(2048)")>  _
    Public Property szErrorDescription() As String
        Get
            Return Me._szErrorDescription
        End Get
        Set
            If (String.Equals(Me._szErrorDescription, value) = false) Then
                Me.SendPropertyChanging
                Me._szErrorDescription = value
                Me.SendPropertyChanged("szErrorDescription")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOwningCompanyID", DbType:="Int")>  _
    Public Property lOwningCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lOwningCompanyID
        End Get
        Set
            If (Me._lOwningCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lOwningCompanyID = value
                Me.SendPropertyChanged("lOwningCompanyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInspectionRecievedDate", DbType:="DateTime")>  _
    Public Property dtInspectionRecievedDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInspectionRecievedDate
        End Get
        Set
            If (Me._dtInspectionRecievedDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtInspectionRecievedDate = value
                Me.SendPropertyChanged("dtInspectionRecievedDate")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblSmartAuctionInspection")>  _
Public Class tblSmartAuctionInspection_Status
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _sSmartAuctionInspectionID As String
    
    Private _lOCID As Integer
    
    Private _lOLID As Integer
    
    Private _sAssignmentID As String
    
    Private _sAssetID As String
    
    Private _lSAInpectionCompanyID As System.Nullable(Of Integer)
    
    Private _lSmartAuctionInspectionStatusID As System.Nullable(Of Integer)
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sSmartAuctionInspectionID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
    Public Property sSmartAuctionInspectionID() As String
        Get
            Return Me._sSmartAuctionInspectionID
        End Get
        Set
            If (String.Equals(Me._sSmartAuctionInspectionID, value) = false) Then
                Me.SendPropertyChanging
                Me._sSmartAuctionInspectionID = value
                Me.SendPropertyChanged("sSmartAuctionInspectionID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If ((Me._lOCID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOCID = value
                Me.SendPropertyChanged("lOCID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If ((Me._lOLID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
    Public Property sAssignmentID() As String
        Get
            Return Me._sAssignmentID
        End Get
        Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssignmentID = value
                Me.SendPropertyChanged("sAssignmentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetID", DbType:="Char(36)")>  _
    Public Property sAssetID() As String
        Get
            Return Me._sAssetID
        End Get
        Set
            If (String.Equals(Me._sAssetID, value) = false) Then
                Me.SendPropertyChanging
                Me._sAssetID = value
                Me.SendPropertyChanged("sAssetID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSAInpectionCompanyID", DbType:="Int")>  _
    Public Property lSAInpectionCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._lSAInpectionCompanyID
        End Get
        Set
            If (Me._lSAInpectionCompanyID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSAInpectionCompanyID = value
                Me.SendPropertyChanged("lSAInpectionCompanyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSmartAuctionInspectionStatusID", DbType:="Int")>  _
    Public Property lSmartAuctionInspectionStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._lSmartAuctionInspectionStatusID
        End Get
        Set
            If (Me._lSmartAuctionInspectionStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSmartAuctionInspectionStatusID = value
                Me.SendPropertyChanged("lSmartAuctionInspectionStatusID")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

Option Strict On
Option Explicit On

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class OutsourceManagerRecovery_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
  Public Sub New()
		MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As Global.System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblOutsourceManagerRecovery_Alls() As Global.System.Data.Linq.Table(Of tblOutsourceManagerRecovery_All)
		Get
			Return Me.GetTable(Of tblOutsourceManagerRecovery_All)
		End Get
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblOutsourceManagerRecovery")>  _
Public Class tblOutsourceManagerRecovery_All
	
	Private _sOutsourceManagerRecoveryID As String
	
	Private _lOCID As Integer
	
    Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _sAssignmentID As String
	
	Private _lOutsourceManagerRecoveryTypeID As System.Nullable(Of Integer)
	
	Private _sRelatedID As String
	
	Private _bytCleared As System.Nullable(Of Byte)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sOutsourceManagerRecoveryID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sOutsourceManagerRecoveryID() As String
		Get
			Return Me._sOutsourceManagerRecoveryID
		End Get
		Set
            If (String.Equals(Me._sOutsourceManagerRecoveryID, value) = false) Then
                Me._sOutsourceManagerRecoveryID = value
            End If
        End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
            If ((Me._lOCID = value) _
                        = false) Then
                Me._lOCID = value
            End If
        End Set
	End Property
	
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")> _
  Public Property lORID() As System.Nullable(Of Integer)
    Get
      Return Me._lORID
    End Get
    Set
            If (Me._lORID.Equals(value) = false) Then
                Me._lORID = value
            End If
        End Set
  End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set
            If ((Me._lOLID = value) _
                        = false) Then
                Me._lOLID = value
            End If
        End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
            If (String.Equals(Me._sAssignmentID, value) = false) Then
                Me._sAssignmentID = value
            End If
        End Set
	End Property
	
  <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOutsourceManagerRecoveryTypeID", DbType:="Int")>
  Public Property lOutsourceManagerRecoveryTypeID() As System.Nullable(Of Integer)
    Get
      Return Me._lOutsourceManagerRecoveryTypeID
    End Get
    Set
            If (Me._lOutsourceManagerRecoveryTypeID.Equals(value) = False) Then
                Me._lOutsourceManagerRecoveryTypeID = value
            End If
        End Set
  End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sRelatedID", DbType:="Char(36)")>  _
	Public Property sRelatedID() As String
		Get
			Return Me._sRelatedID
		End Get
		Set
            If (String.Equals(Me._sRelatedID, value) = false) Then
                Me._sRelatedID = value
            End If
        End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytCleared", DbType:="TinyInt")>  _
	Public Property bytCleared() As System.Nullable(Of Byte)
		Get
			Return Me._bytCleared
		End Get
		Set
            If (Me._bytCleared.Equals(value) = false) Then
                Me._bytCleared = value
            End If
        End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me._dtLastSyncDate = value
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
                Me._szInsertID = value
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
                Me._dtInsertDate = value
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
                Me._szLastUpdateID = value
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
                Me._dtLastUpdateDate = value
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
                Me._iConcurrencyID = value
            End If
        End Set
	End Property
	
End Class

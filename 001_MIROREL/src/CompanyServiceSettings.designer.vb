Option Strict On
Option Explicit On


Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Partial Public Class CompanyServiceSettings_DCDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New AttributeMappingSource()
		
  Public Sub New()
    MyBase.New(My.MySettings.Default.BrivaNoConnectionString, mappingSource)
    OnCreated
  End Sub
  
  Public Sub New(ByVal connection As String)
    MyBase.New(connection, mappingSource)
    OnCreated
  End Sub
  
  Public Sub New(ByVal connection As System.Data.IDbConnection)
    MyBase.New(connection, mappingSource)
    OnCreated
  End Sub
  
  Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
    MyBase.New(connection, mappingSource)
    OnCreated
  End Sub
  
  Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
    MyBase.New(connection, mappingSource)
    OnCreated
  End Sub
  
  Partial Private Sub OnCreated()
  End Sub
  
End Class


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompanyRelationship")>  _
Partial Public Class tblCompanyRelationship_All
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lCompanyRelationshipID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As System.Nullable(Of Integer)
	
	Private _lCompanyID As System.Nullable(Of Integer)
	
	Private _lCompanyLocationID As System.Nullable(Of Integer)
	
	Private _lCompanyTypeID As System.Nullable(Of Integer)
	
	Private _szAccountID As String
	
	Private _lIntegrationPartner As System.Nullable(Of Integer)
	
	Private _lIntegrationPartnerID As Integer
	
	Private _lUserID As System.Nullable(Of Integer)
	
	Private _lUsersID As System.Nullable(Of Integer)
	
	Private _lCompanyLotLocationID As System.Nullable(Of Integer)
	
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

	Private _bytRelationshipDisabled As System.Nullable(Of Byte)
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyRelationshipID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lCompanyRelationshipID() As Integer
		Get
			Return Me._lCompanyRelationshipID
		End Get
		Set
			If ((Me._lCompanyRelationshipID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lCompanyRelationshipID = value
				Me.SendPropertyChanged("lCompanyRelationshipID")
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
			If (Me._lORID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int")>  _
	Public Property lOLID() As System.Nullable(Of Integer)
		Get
			Return Me._lOLID
		End Get
		Set
			If (Me._lOLID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyID", DbType:="Int")>  _
	Public Property lCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyID
		End Get
		Set
			If (Me._lCompanyID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lCompanyID = value
				Me.SendPropertyChanged("lCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLocationID", DbType:="Int")>  _
	Public Property lCompanyLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyLocationID
		End Get
		Set
			If (Me._lCompanyLocationID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lCompanyLocationID = value
				Me.SendPropertyChanged("lCompanyLocationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyTypeID", DbType:="Int")>  _
	Public Property lCompanyTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyTypeID
		End Get
		Set
			If (Me._lCompanyTypeID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lCompanyTypeID = value
				Me.SendPropertyChanged("lCompanyTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAccountID", DbType:="VarChar(70) NOT NULL", CanBeNull:=false)>  _
	Public Property szAccountID() As String
		Get
			Return Me._szAccountID
		End Get
		Set
			If (String.Equals(Me._szAccountID, value)= false) Then
				Me.SendPropertyChanging
				Me._szAccountID = value
				Me.SendPropertyChanged("szAccountID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartner", DbType:="Int")>  _
	Public Property lIntegrationPartner() As System.Nullable(Of Integer)
		Get
			Return Me._lIntegrationPartner
		End Get
		Set
			If (Me._lIntegrationPartner.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lIntegrationPartner = value
				Me.SendPropertyChanged("lIntegrationPartner")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int NOT NULL")>  _
	Public Property lIntegrationPartnerID() As Integer
		Get
			Return Me._lIntegrationPartnerID
		End Get
		Set
			If ((Me._lIntegrationPartnerID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lIntegrationPartnerID = value
				Me.SendPropertyChanged("lIntegrationPartnerID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int")>  _
	Public Property lUserID() As System.Nullable(Of Integer)
		Get
			Return Me._lUserID
		End Get
		Set
			If (Me._lUserID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lUserID = value
				Me.SendPropertyChanged("lUserID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUsersID", DbType:="Int")>  _
	Public Property lUsersID() As System.Nullable(Of Integer)
		Get
			Return Me._lUsersID
		End Get
		Set
			If (Me._lUsersID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lUsersID = value
				Me.SendPropertyChanged("lUsersID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyLotLocationID", DbType:="Int")>  _
	Public Property lCompanyLotLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lCompanyLotLocationID
		End Get
		Set
			If (Me._lCompanyLotLocationID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lCompanyLotLocationID = value
				Me.SendPropertyChanged("lCompanyLotLocationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>  _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set
			If (String.Equals(Me._szInsertID, value)= false) Then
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
			If (Me._dtInsertDate.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytRelationshipDisabled", DbType:="TinyInt")>  _
	Public Property bytRelationshipDisabled() As System.Nullable(Of Byte)
		Get
			Return Me._bytRelationshipDisabled
		End Get
		Set
			If (Me._bytRelationshipDisabled.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._bytRelationshipDisabled = value
				Me.SendPropertyChanged("bytRelationshipDisabled")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblAssignmentRelationship")>  _
Partial Public Class tblAssignmentRelationship_Con
	
	Private _lIntegrationPartnerID As System.Nullable(Of Integer)
	
	Private _sAssignmentID As String
	
	Private _szSourceID As String
	
	Public Sub New()
        MyBase.New()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lIntegrationPartnerID", DbType:="Int")>  _
	Public Property lIntegrationPartnerID() As System.Nullable(Of Integer)
		Get
			Return Me._lIntegrationPartnerID
		End Get
		Set
			If (Me._lIntegrationPartnerID.Equals(value)= false) Then
				Me._lIntegrationPartnerID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36)")>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			If (String.Equals(Me._sAssignmentID, value)= false) Then
				Me._sAssignmentID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSourceID", DbType:="VarChar(100)")>  _
	Public Property szSourceID() As String
		Get
			Return Me._szSourceID
		End Get
		Set
			If (String.Equals(Me._szSourceID, value)= false) Then
				Me._szSourceID = value
			End If
		End Set
	End Property
End Class


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCompanyServiceSettings")>  _
Partial Public Class tblCompanyServiceSetting_ALL
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _lCompanyServiceSettingsID As Integer
	
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	Private _lOptionTypeID As System.Nullable(Of Integer)
	
	Private _lClientCompanyID As System.Nullable(Of Integer)
	
	Private _lClientLocationID As System.Nullable(Of Integer)
	
	Private _szOptionText1 As String
	
	Private _szOptionText2 As String
	
	Private _szOptionText3 As String
	
	Private _szOptionText4 As String
	
    Private _dtLastSyncDate As System.Nullable(Of Date)

    Private _szInsertID As String

    Private _dtInsertDate As System.Nullable(Of Date)

    Private _szLastUpdateID As String

    Private _dtLastUpdateDate As System.Nullable(Of Date)

    Private _iConcurrencyID As System.Nullable(Of Short)

	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCompanyServiceSettingsID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property lCompanyServiceSettingsID() As Integer
        Get
            Return Me._lCompanyServiceSettingsID
        End Get
        Set(value As Integer)
            If ((Me._lCompanyServiceSettingsID = value) = False) Then
                Me.SendPropertyChanging
                Me._lCompanyServiceSettingsID = value
                Me.SendPropertyChanged("lCompanyServiceSettingsID")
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
			If (Me._lORID.Equals(value)= false) Then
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOptionTypeID", DbType:="Int")>  _
	Public Property lOptionTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._lOptionTypeID
		End Get
		Set
			If (Me._lOptionTypeID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lOptionTypeID = value
				Me.SendPropertyChanged("lOptionTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int")>  _
	Public Property lClientCompanyID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			If (Me._lClientCompanyID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lClientCompanyID = value
				Me.SendPropertyChanged("lClientCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int")>  _
	Public Property lClientLocationID() As System.Nullable(Of Integer)
		Get
			Return Me._lClientLocationID
		End Get
		Set
			If (Me._lClientLocationID.Equals(value)= false) Then
				Me.SendPropertyChanging
				Me._lClientLocationID = value
				Me.SendPropertyChanged("lClientLocationID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOptionText1", DbType:="VarChar(50)")>  _
	Public Property szOptionText1() As String
		Get
			Return Me._szOptionText1
		End Get
		Set
			If (String.Equals(Me._szOptionText1, value)= false) Then
				Me.SendPropertyChanging
				Me._szOptionText1 = value
				Me.SendPropertyChanged("szOptionText1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOptionText2", DbType:="VarChar(50)")>  _
	Public Property szOptionText2() As String
		Get
			Return Me._szOptionText2
		End Get
		Set
			If (String.Equals(Me._szOptionText2, value)= false) Then
				Me.SendPropertyChanging
				Me._szOptionText2 = value
				Me.SendPropertyChanged("szOptionText2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOptionText3", DbType:="VarChar(50)")>  _
	Public Property szOptionText3() As String
		Get
			Return Me._szOptionText3
		End Get
		Set
			If (String.Equals(Me._szOptionText3, value)= false) Then
				Me.SendPropertyChanging
				Me._szOptionText3 = value
				Me.SendPropertyChanged("szOptionText3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szOptionText4", DbType:="VarChar(50)")>  _
	Public Property szOptionText4() As String
		Get
			Return Me._szOptionText4
		End Get
		Set
			If (String.Equals(Me._szOptionText4, value)= false) Then
				Me.SendPropertyChanging
				Me._szOptionText4 = value
				Me.SendPropertyChanged("szOptionText4")
			End If
		End Set
	End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastSyncDate.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(50)")>
    Public Property szInsertID() As String
        Get
            Return Me._szInsertID
        End Get
        Set(value As String)
            If (String.Equals(Me._szInsertID, value) = False) Then
                Me.SendPropertyChanging
                Me._szInsertID = value
                Me.SendPropertyChanged("szInsertID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime")>
    Public Property dtInsertDate() As System.Nullable(Of Date)
        Get
            Return Me._dtInsertDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtInsertDate.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._dtInsertDate = value
                Me.SendPropertyChanged("dtInsertDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(50)")>
    Public Property szLastUpdateID() As String
        Get
            Return Me._szLastUpdateID
        End Get
        Set(value As String)
            If (String.Equals(Me._szLastUpdateID, value) = False) Then
                Me.SendPropertyChanging
                Me._szLastUpdateID = value
                Me.SendPropertyChanged("szLastUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime")>
    Public Property dtLastUpdateDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastUpdateDate
        End Get
        Set(value As System.Nullable(Of Date))
            If (Me._dtLastUpdateDate.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._dtLastUpdateDate = value
                Me.SendPropertyChanged("dtLastUpdateDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iConcurrencyID", DbType:="SmallInt")>
    Public Property iConcurrencyID() As System.Nullable(Of Short)
        Get
            Return Me._iConcurrencyID
        End Get
        Set(value As System.Nullable(Of Short))
            If (Me._iConcurrencyID.Equals(value) = False) Then
                Me.SendPropertyChanging
                Me._iConcurrencyID = value
                Me.SendPropertyChanged("iConcurrencyID")
            End If
        End Set
    End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

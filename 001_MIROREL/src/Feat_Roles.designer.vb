Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Reflection


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewPasswordRestriction")>  _
Public Class ViewPasswordRestriction_All
	
	Private _lPasswordRestrictionDetailID As Integer
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lPasswordRestrictionMasterID As Integer
	
	Private _lPasswordOptionID As Integer
	
	Private _szValue As String
	
	Private _szPasswordOption As String
	
	Private _szPasswordOptionCode As String
	
	Private _lPasswordGroup As Byte
	
	Private _szRegex As String
	
	Private _lEditMode As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPasswordRestrictionDetailID", DbType:="Int NOT NULL")>  _
	Public Property lPasswordRestrictionDetailID() As Integer
		Get
			Return Me._lPasswordRestrictionDetailID
		End Get
		Set
			If ((Me._lPasswordRestrictionDetailID = value)  _
						= false) Then
				Me._lPasswordRestrictionDetailID = value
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
				Me._lOCID = value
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
				Me._lOLID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPasswordRestrictionMasterID", DbType:="Int NOT NULL")>  _
	Public Property lPasswordRestrictionMasterID() As Integer
		Get
			Return Me._lPasswordRestrictionMasterID
		End Get
		Set
			If ((Me._lPasswordRestrictionMasterID = value)  _
						= false) Then
				Me._lPasswordRestrictionMasterID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPasswordOptionID", DbType:="Int NOT NULL")>  _
	Public Property lPasswordOptionID() As Integer
		Get
			Return Me._lPasswordOptionID
		End Get
		Set
			If ((Me._lPasswordOptionID = value)  _
						= false) Then
				Me._lPasswordOptionID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szValue", DbType:="VarChar(20)")>  _
	Public Property szValue() As String
		Get
			Return Me._szValue
		End Get
		Set
			If (String.Equals(Me._szValue, value) = false) Then
				Me._szValue = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPasswordOption", DbType:="VarChar(80) NOT NULL", CanBeNull:=false)>  _
	Public Property szPasswordOption() As String
		Get
			Return Me._szPasswordOption
		End Get
		Set
			If (String.Equals(Me._szPasswordOption, value) = false) Then
				Me._szPasswordOption = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szPasswordOptionCode", DbType:="VarChar(30) NOT NULL", CanBeNull:=false)>  _
	Public Property szPasswordOptionCode() As String
		Get
			Return Me._szPasswordOptionCode
		End Get
		Set
			If (String.Equals(Me._szPasswordOptionCode, value) = false) Then
				Me._szPasswordOptionCode = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPasswordGroup", DbType:="TinyInt NOT NULL")>  _
	Public Property lPasswordGroup() As Byte
		Get
			Return Me._lPasswordGroup
		End Get
		Set
			If ((Me._lPasswordGroup = value)  _
						= false) Then
				Me._lPasswordGroup = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRegex", DbType:="VarChar(100)")>  _
	Public Property szRegex() As String
		Get
			Return Me._szRegex
		End Get
		Set
			If (String.Equals(Me._szRegex, value) = false) Then
				Me._szRegex = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lEditMode", DbType:="Int")>  _
	Public Property lEditMode() As System.Nullable(Of Integer)
		Get
			Return Me._lEditMode
		End Get
		Set
			If (Me._lEditMode.Equals(value) = false) Then
				Me._lEditMode = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="BrivaNo_Test")>  _
Public Class Feat_Roles_DCDataContext
	Inherits Global.System.Data.Linq.DataContext
	
	Private Shared mappingSource As Global.System.Data.Linq.Mapping.MappingSource = New Global.System.Data.Linq.Mapping.AttributeMappingSource
	
    Public Sub New()
        MyBase.New(Global.MIROREL.My.MySettings.Default.BrivaNo_TestConnectionString1, mappingSource)
    End Sub

    Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub

    Public ReadOnly Property tblValidRCRole_Lists() As System.Data.Linq.Table(Of tblValidRCRole_List)
        Get
            Return Me.GetTable(Of tblValidRCRole_List)
        End Get
    End Property

    Public ReadOnly Property tblValidRCRoleGroup_Lists() As System.Data.Linq.Table(Of tblValidRCRoleGroup_List)
        Get
            Return Me.GetTable(Of tblValidRCRoleGroup_List)
        End Get
    End Property

    Public ReadOnly Property tblRCRolePermission_Lists() As System.Data.Linq.Table(Of tblRCRolePermission_List)
        Get
            Return Me.GetTable(Of tblRCRolePermission_List)
        End Get
    End Property

    Public ReadOnly Property ViewRCRolePermission_Alls() As System.Data.Linq.Table(Of ViewRCRolePermission_All)
        Get
            Return Me.GetTable(Of ViewRCRolePermission_All)
        End Get
    End Property

    Public ReadOnly Property tblRCRolePermission_Alls() As System.Data.Linq.Table(Of tblRCRolePermission_All)
        Get
            Return Me.GetTable(Of tblRCRolePermission_All)
        End Get
    End Property

    <Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.procRCRoles_Import")>
    Public Function procRCRoles_Import(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="OCID", DbType:="Int")> ByVal oCID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="OLID", DbType:="Int")> ByVal oLID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="InsertID", DbType:="VarChar(50)")> ByVal insertID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="UserID", DbType:="Int")> ByVal userID As System.Nullable(Of Integer)) As Integer
        Dim result As Global.System.Data.Linq.IExecuteResult = Me.ExecuteMethodCall(Me, CType(System.Reflection.MethodInfo.GetCurrentMethod(), System.Reflection.MethodInfo), oCID, oLID, insertID, userID)
        Return CType(result.ReturnValue, Integer)
    End Function

End Class
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidRCRoles")>  _
Public Class tblValidRCRole_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lRCRoleID As Integer
	
	Private _szRCRoleName As String
	
	Private _lRCRoleGroupID As Integer
	
	Private _iSequence As Integer
	
	Private _lPrimaryID As System.Nullable(Of Integer)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCRoleID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lRCRoleID() As Integer
		Get
			Return Me._lRCRoleID
		End Get
		Set
			If ((Me._lRCRoleID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lRCRoleID = value
				Me.SendPropertyChanged("lRCRoleID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRCRoleName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szRCRoleName() As String
		Get
			Return Me._szRCRoleName
		End Get
		Set
			If (String.Equals(Me._szRCRoleName, value) = false) Then
				Me.SendPropertyChanging
				Me._szRCRoleName = value
				Me.SendPropertyChanged("szRCRoleName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCRoleGroupID", DbType:="Int NOT NULL")>  _
	Public Property lRCRoleGroupID() As Integer
		Get
			Return Me._lRCRoleGroupID
		End Get
		Set
			If ((Me._lRCRoleGroupID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lRCRoleGroupID = value
				Me.SendPropertyChanged("lRCRoleGroupID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="Int NOT NULL")>  _
	Public Property iSequence() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lPrimaryID", DbType:="Int")>  _
	Public Property lPrimaryID() As System.Nullable(Of Integer)
		Get
			Return Me._lPrimaryID
		End Get
		Set
			If (Me._lPrimaryID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lPrimaryID = value
				Me.SendPropertyChanged("lPrimaryID")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidRCRoleGroup")>  _
Public Class tblValidRCRoleGroup_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lRCRoleGroupID As Integer
	
	Private _szRCRoleGroupName As String
	
	Private _iSequence As Integer
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCRoleGroupID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lRCRoleGroupID() As Integer
		Get
			Return Me._lRCRoleGroupID
		End Get
		Set
			If ((Me._lRCRoleGroupID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lRCRoleGroupID = value
				Me.SendPropertyChanged("lRCRoleGroupID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRCRoleGroupName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szRCRoleGroupName() As String
		Get
			Return Me._szRCRoleGroupName
		End Get
		Set
			If (String.Equals(Me._szRCRoleGroupName, value) = false) Then
				Me.SendPropertyChanging
				Me._szRCRoleGroupName = value
				Me.SendPropertyChanged("szRCRoleGroupName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="Int NOT NULL")>  _
	Public Property iSequence() As Integer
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
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblRCRolePermissions")>  _
Public Class tblRCRolePermission_List
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lRCRolePermissionID As Integer
	
	Private _lOCID As Integer
	
	Private _lRCRoleID As Integer
	
	Private _lUserID As Integer
	
	Private _lUserTypeID As Integer
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCRolePermissionID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property lRCRolePermissionID() As Integer
		Get
			Return Me._lRCRolePermissionID
		End Get
		Set
			If ((Me._lRCRolePermissionID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lRCRolePermissionID = value
				Me.SendPropertyChanged("lRCRolePermissionID")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCRoleID", DbType:="Int NOT NULL")>  _
	Public Property lRCRoleID() As Integer
		Get
			Return Me._lRCRoleID
		End Get
		Set
			If ((Me._lRCRoleID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lRCRoleID = value
				Me.SendPropertyChanged("lRCRoleID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")>  _
	Public Property lUserID() As Integer
		Get
			Return Me._lUserID
		End Get
		Set
			If ((Me._lUserID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserID = value
				Me.SendPropertyChanged("lUserID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>  _
	Public Property lUserTypeID() As Integer
		Get
			Return Me._lUserTypeID
		End Get
		Set
			If ((Me._lUserTypeID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lUserTypeID = value
				Me.SendPropertyChanged("lUserTypeID")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ViewRCRolePermissions")>  _
Public Class ViewRCRolePermission_All
	
	Private _lRCRolePermissionID As Integer
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _lRCRoleID As Integer
	
	Private _lUserID As Integer
	
	Private _lUserTypeID As Integer
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szRCRoleName As String
	
	Private _szRCRoleGroupName As String
	
	Private _lRCRoleGroupID As Integer
	
	Private _lEditMode As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCRolePermissionID", DbType:="Int NOT NULL")>  _
	Public Property lRCRolePermissionID() As Integer
		Get
			Return Me._lRCRolePermissionID
		End Get
		Set
			If ((Me._lRCRolePermissionID = value)  _
						= false) Then
				Me._lRCRolePermissionID = value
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
				Me._lOCID = value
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
				Me._lOLID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCRoleID", DbType:="Int NOT NULL")>  _
	Public Property lRCRoleID() As Integer
		Get
			Return Me._lRCRoleID
		End Get
		Set
			If ((Me._lRCRoleID = value)  _
						= false) Then
				Me._lRCRoleID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserID", DbType:="Int NOT NULL")>  _
	Public Property lUserID() As Integer
		Get
			Return Me._lUserID
		End Get
		Set
			If ((Me._lUserID = value)  _
						= false) Then
				Me._lUserID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lUserTypeID", DbType:="Int NOT NULL")>  _
	Public Property lUserTypeID() As Integer
		Get
			Return Me._lUserTypeID
		End Get
		Set
			If ((Me._lUserTypeID = value)  _
						= false) Then
				Me._lUserTypeID = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRCRoleName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szRCRoleName() As String
		Get
			Return Me._szRCRoleName
		End Get
		Set
			If (String.Equals(Me._szRCRoleName, value) = false) Then
				Me._szRCRoleName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szRCRoleGroupName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property szRCRoleGroupName() As String
		Get
			Return Me._szRCRoleGroupName
		End Get
		Set
			If (String.Equals(Me._szRCRoleGroupName, value) = false) Then
				Me._szRCRoleGroupName = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lRCRoleGroupID", DbType:="Int NOT NULL")>  _
	Public Property lRCRoleGroupID() As Integer
		Get
			Return Me._lRCRoleGroupID
		End Get
		Set
			If ((Me._lRCRoleGroupID = value)  _
						= false) Then
				Me._lRCRoleGroupID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lEditMode", DbType:="Int")>  _
	Public Property lEditMode() As System.Nullable(Of Integer)
		Get
			Return Me._lEditMode
		End Get
		Set
			If (Me._lEditMode.Equals(value) = false) Then
				Me._lEditMode = value
			End If
		End Set
	End Property
End Class

' Maps the dbo.tblModule table as a change-tracked LINQ to SQL entity holding each module's text,
' charge type and fee, discount settings, flags, navigation target, description and tooltip. It
' follows the same setter pattern as tblModuleBilling_All: compare, raise PropertyChanging with a
' shared empty args object, write the field, raise PropertyChanged with the property's name. Here,
' though, the key lModuleID is not generated by the database, so the caller must give each new
' module its value before it is inserted. Byte properties map TinyInt flag columns, and bytDetails
' maps a nullable Bit column to a three-state Boolean.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblModule")> _
Public Class tblModule_All
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty name serves every setter, so PropertyChanging tells
	''' listeners that the entity is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _lModuleID As Integer
	
	Private _lOCID As Integer
	
    Private _lORID As System.Nullable(Of Integer)

	Private _lOLID As Integer
	
	Private _szText As String
	
	Private _lModuleChargeType As Short
	
	Private _cChargeFees As Decimal
	
	''' <summary>
	''' TinyInt NOT NULL maps to Byte, so the value ranges from 0 to 255; the setter accepts any
	''' byte and gives no meaning to specific values.
	''' </summary>
	Private _bytDisableModule As Byte
	
	Private _szNavigateURL As String
	
	Private _szDescription As String
	
	Private _szToolTip As String
	
	Private _bytAllowDiscount As Byte
	
	''' <summary>
	''' Both discount fields are plain Integers that start at 0 on a new instance, and their setters
	''' perform no range checks, so negative values are stored as given.
	''' </summary>
	Private _lSemiAnnualDiscount As Integer
	
	Private _lAnnualDiscount As Integer
	
    Private _dtLastSyncDate As System.Nullable(Of DateTime)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of DateTime)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of DateTime)
	
    Private _iConcurrencyID As System.Nullable(Of Short)
	
    Private _iSequence As System.Nullable(Of Short)
	
    ''' <summary>
    ''' Despite its prefix, bytDetails is a Boolean? mapped to Bit, holding True, False or Nothing;
    ''' Nothing corresponds to a NULL column.
    ''' </summary>
    Private _bytDetails As System.Nullable(Of Boolean)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	Public Sub New()
		' Calls Object's constructor only; every field starts at its default, including lModuleID
		' at 0.
		MyBase.New
		End Sub
		
    ''' <summary>
    ''' IsPrimaryKey without IsDbGenerated means the DataContext sends this value unchanged in the
    ''' INSERT and uses it to identify loaded rows. Two new modules left at 0 would share a key, and
    ''' LINQ to SQL refuses a key change on an entity it already tracks.
    ''' </summary>
    <Column(Storage:="_lModuleID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
	Public Property lModuleID() As Integer
		Get
			Return Me._lModuleID
		End Get
		Set(ByVal value As Integer)
			' The events fire only when the value really differs, and PropertyChanging comes
			' before the write so the tracker can still see the old key.
			If ((Me._lModuleID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleID = value
				Me.SendPropertyChanged("lModuleID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lOCID", DbType:="Int NOT NULL")> _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lORID", DbType:="Int")> _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			' Nullable Equals counts Nothing over Nothing as no change, so clearing an
			' already-NULL lORID raises nothing.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
    End Property
	<Column(Storage:="_lOLID", DbType:="Int NOT NULL")> _
	Public Property lOLID() As Integer
		Get
			Return Me._lOLID
		End Get
		Set(ByVal value As Integer)
			If ((Me._lOLID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOLID = value
				Me.SendPropertyChanged("lOLID")
			End If
		End Set
	End Property
		
	''' <summary>
	''' CanBeNull False with NOT NULL declares that the column never holds NULL, yet a new
	''' instance's _szText is Nothing until it is set.
	''' </summary>
	<Column(Storage:="_szText", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
	Public Property szText() As String
		Get
			Return Me._szText
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szText, value) = false) Then
				Me.SendPropertyChanging
				Me._szText = value
				Me.SendPropertyChanged("szText")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lModuleChargeType", DbType:="SmallInt NOT NULL")> _
	Public Property lModuleChargeType() As Short
		Get
			Return Me._lModuleChargeType
		End Get
		Set(ByVal value As Short)
			If ((Me._lModuleChargeType = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lModuleChargeType = value
				Me.SendPropertyChanged("lModuleChargeType")
			End If
		End Set
	End Property
		
	''' <summary>
	''' The Money column maps to Decimal, so fees keep up to four decimal places without
	''' floating-point rounding.
	''' </summary>
	<Column(Storage:="_cChargeFees", DbType:="Money NOT NULL")> _
	Public Property cChargeFees() As Decimal
		Get
			Return Me._cChargeFees
		End Get
		Set(ByVal value As Decimal)
			' The comparison is numeric: setting 25.00 over 25.0 counts as no change, raises no
			' events and keeps the old scale.
			If ((Me._cChargeFees = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._cChargeFees = value
				Me.SendPropertyChanged("cChargeFees")
			End If
		End Set
	End Property
		
	<Column(Storage:="_bytDisableModule", DbType:="TinyInt NOT NULL")> _
	Public Property bytDisableModule() As Byte
		Get
			Return Me._bytDisableModule
		End Get
		Set(ByVal value As Byte)
			If ((Me._bytDisableModule = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytDisableModule = value
				Me.SendPropertyChanged("bytDisableModule")
			End If
		End Set
	End Property
		
	<Column(Storage:="_szNavigateURL", DbType:="VarChar(512)")> _
	Public Property szNavigateURL() As String
		Get
			Return Me._szNavigateURL
		End Get
		Set(ByVal value As String)
			' The setter compares with ordinal, null-tolerant String.Equals and performs no check
			' against the VarChar(512) length.
			If (String.Equals(Me._szNavigateURL, value) = false) Then
				Me.SendPropertyChanging
				Me._szNavigateURL = value
				Me.SendPropertyChanged("szNavigateURL")
			End If
		End Set
	End Property
		
	<Column(Storage:="_szDescription", DbType:="VarChar(1024)")> _
	Public Property szDescription() As String
		Get
			Return Me._szDescription
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._szDescription = value
				Me.SendPropertyChanged("szDescription")
			End If
		End Set
	End Property
		
	<Column(Storage:="_szToolTip", DbType:="VarChar(1024)")> _
	Public Property szToolTip() As String
		Get
			Return Me._szToolTip
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szToolTip, value) = false) Then
				Me.SendPropertyChanging
				Me._szToolTip = value
				Me.SendPropertyChanged("szToolTip")
			End If
		End Set
	End Property
		
	<Column(Storage:="_bytAllowDiscount", DbType:="TinyInt NOT NULL")> _
	Public Property bytAllowDiscount() As Byte
		Get
			Return Me._bytAllowDiscount
		End Get
		Set(ByVal value As Byte)
			If ((Me._bytAllowDiscount = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._bytAllowDiscount = value
				Me.SendPropertyChanged("bytAllowDiscount")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lSemiAnnualDiscount", DbType:="Int NOT NULL")> _
	Public Property lSemiAnnualDiscount() As Integer
		Get
			Return Me._lSemiAnnualDiscount
		End Get
		Set(ByVal value As Integer)
			' Each Integer setter guards with =, so only a numerically different value, such as 10
			' over 5, raises the pair of events.
			If ((Me._lSemiAnnualDiscount = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lSemiAnnualDiscount = value
				Me.SendPropertyChanged("lSemiAnnualDiscount")
			End If
		End Set
	End Property
		
	<Column(Storage:="_lAnnualDiscount", DbType:="Int NOT NULL")> _
	Public Property lAnnualDiscount() As Integer
		Get
			Return Me._lAnnualDiscount
		End Get
		Set(ByVal value As Integer)
			If ((Me._lAnnualDiscount = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAnnualDiscount = value
				Me.SendPropertyChanged("lAnnualDiscount")
			End If
		End Set
	End Property
		
	<Column(Storage:="_dtLastSyncDate", DbType:="DateTime")> _
	Public Property dtLastSyncDate() As System.Nullable(Of DateTime)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
		
	<Column(Storage:="_szInsertID", DbType:="VarChar(50)")> _
	Public Property szInsertID() As String
		Get
			Return Me._szInsertID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szInsertID, value) = false) Then
				Me.SendPropertyChanging
				Me._szInsertID = value
				Me.SendPropertyChanged("szInsertID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_dtInsertDate", DbType:="DateTime")> _
	Public Property dtInsertDate() As System.Nullable(Of DateTime)
		Get
			Return Me._dtInsertDate
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			If (Me._dtInsertDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property
		
	<Column(Storage:="_szLastUpdateID", DbType:="VarChar(50)")> _
	Public Property szLastUpdateID() As String
		Get
			Return Me._szLastUpdateID
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._szLastUpdateID, value) = false) Then
				Me.SendPropertyChanging
				Me._szLastUpdateID = value
				Me.SendPropertyChanged("szLastUpdateID")
			End If
		End Set
	End Property
		
	<Column(Storage:="_dtLastUpdateDate", DbType:="DateTime")> _
	Public Property dtLastUpdateDate() As System.Nullable(Of DateTime)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set(ByVal value As System.Nullable(Of DateTime))
			If (Me._dtLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property
		
	<Column(Storage:="_iConcurrencyID", DbType:="SmallInt")> _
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
		
	<Column(Storage:="_iSequence", DbType:="SmallInt")> _
    Public Property iSequence() As System.Nullable(Of Short)
		Get
			Return Me._iSequence
		End Get
        Set(ByVal value As System.Nullable(Of Short))
			' Assigning Nothing over a stored 3 counts as a change under Nullable Equals and
			' raises both events.
			If (Me._iSequence.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iSequence = value
				Me.SendPropertyChanged("iSequence")
			End If
		End Set
	End Property
		
	<Column(Storage:="_bytDetails", DbType:="Bit")> _
    Public Property bytDetails() As System.Nullable(Of Boolean)
		Get
			Return Me._bytDetails
		End Get
        Set(ByVal value As System.Nullable(Of Boolean))
			' Under Nullable(Of Boolean) Equals, False and Nothing differ, so assigning False to a
			' NULL bytDetails raises both events.
			If (Me._bytDetails.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytDetails = value
				Me.SendPropertyChanged("bytDetails")
			End If
		End Set
	End Property
		
	''' <summary>
	''' The event is raised only while a handler is attached, for example when a DataContext tracks
	''' the entity; a derived class can override how it is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
		If ((Me.PropertyChangingEvent Is  Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Each call creates new args with the setter's name string, which must match the property name
	''' exactly for listeners that bind by name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
		If ((Me.PropertyChangedEvent Is  Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

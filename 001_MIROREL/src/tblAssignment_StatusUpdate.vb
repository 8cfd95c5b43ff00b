' Maps rows of the dbo.tblAssignment table to a LINQ to SQL entity whose properties each wrap a
' private backing field named in their Column attribute. Every setter follows one order: it
' compares the new value with the stored one, and only on a difference it raises PropertyChanging,
' stores the value, then raises PropertyChanged with the property's name. LINQ to SQL change
' tracking hooks these two events to learn which entities were modified before SubmitChanges
' builds its UPDATE. Nullable columns use Nullable(Of T) or String, NOT NULL columns use value
' types, and the identity column is filled by the database.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The class name differs from the table name, so this attribute alone ties the entity to
''' dbo.tblAssignment.
''' </summary>
<Table(Name:="dbo.tblAssignment")>  _
Public Class tblAssignment_StatusUpdate
	Implements INotifyPropertyChanging, INotifyPropertyChanged
			
	''' <summary>
	''' Because each Column attribute names its field as Storage, LINQ to SQL reads and writes these
	''' fields directly when loading rows, so materialization raises no change events.
	''' </summary>
	Private _sAssignmentID As String
	
	Private _lAssignmentStatusID As Integer
	
	Private _dtAssignmentStatusDate As Date

	Private _szAcceptedBy As String

       ''' <summary>
       ''' Nullable because the column allows NULL; Nothing here is sent as SQL NULL, while the
       ''' Integer and Date fields always carry a value.
       ''' </summary>
       Private _dtAcceptedDate As Nullable(Of Date)

       Private _dtAssignmentUpdateDate As Nullable(Of Date)

	Private _bytDeleteFlag As Nullable(Of Byte)
	
	Private _dtLastSyncDate As Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As Nullable(Of Date)
	
	Private _lOCID As Integer
	
	Private _lOLID As Integer
	
	Private _bytPositiveResolution As Nullable(Of Byte)
	
	Private _lClientCompanyID As Integer
	
	Private _lClientLocationID As Integer
	
	Private _lint1 As Nullable(Of Integer)
	
	Private _lint2 As Nullable(Of Integer)
	
       Private _lAssignmentIdentity As Integer
	
	''' <summary>
	''' Does no setup, so a new instance starts with Nothing strings and nullables, 0 integers and
	''' Date.MinValue dates until callers assign them.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' Primary key with fixed width Char(36); it keeps the default UpdateCheck, and as the key it
	''' identifies the row in every UPDATE's WHERE clause.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssignmentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sAssignmentID() As String
		Get
			Return Me._sAssignmentID
		End Get
		Set
			' Shared String.Equals treats two Nothing values as equal and compares ordinally, so
			' "abc" to "ABC" counts as a change while Nothing to Nothing raises no events.
			If (String.Equals(Me._sAssignmentID, value) = false) Then
				' Changing is raised before the field is overwritten so a tracker can record the
				' entity as modified while the old value is still in place.
				Me.SendPropertyChanging
				Me._sAssignmentID = value
				Me.SendPropertyChanged("sAssignmentID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never keeps this column out of the optimistic concurrency WHERE clause, so a
	''' concurrent database change to it does not block this entity's update.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentStatusID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property lAssignmentStatusID() As Integer
		Get
			Return Me._lAssignmentStatusID
		End Get
		Set
			If ((Me._lAssignmentStatusID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentStatusID = value
				Me.SendPropertyChanged("lAssignmentStatusID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Date defaults to 0001-01-01, below the SQL DateTime minimum of 1753-01-01, so this NOT NULL
	''' column must be assigned before an insert is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentStatusDate", DbType:="DateTime NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property dtAssignmentStatusDate() As Date
		Get
			Return Me._dtAssignmentStatusDate
		End Get
		Set
			If ((Me._dtAssignmentStatusDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._dtAssignmentStatusDate = value
				Me.SendPropertyChanged("dtAssignmentStatusDate")
			End If
		End Set
	End Property

	''' <summary>
	''' The setter does not enforce the VarChar(50) limit; an over-length value is only met by the
	''' database when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szAcceptedBy", DbType:="VarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property szAcceptedBy() As String
		Get
			Return (Me._szAcceptedBy)
		End Get
		Set
			If (String.Equals(Me._szAcceptedBy, value) = false) Then
				Me.SendPropertyChanging()
				Me._szAcceptedBy = value
				Me.SendPropertyChanged("szAcceptedBy")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAcceptedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property dtAcceptedDate() As Nullable(Of Date)
		Get
			Return Me._dtAcceptedDate
		End Get
		Set
			' Nullable.Equals returns True for Nothing against Nothing and False for Nothing
			' against a date, so clearing a set date raises both events while clearing an empty
			' one raises none.
			If (_dtAcceptedDate.Equals(value) = False) Then
				Me.SendPropertyChanging
				Me._dtAcceptedDate = value
				Me.SendPropertyChanged("dtAcceptedDate")
			End If
		End Set
	End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtAssignmentUpdateDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
       Public Property dtAssignmentUpdateDate() As Nullable(Of Date)
           Get
               Return Me._dtAssignmentUpdateDate
           End Get
           Set
               If (_dtAssignmentUpdateDate.Equals(value) = False) Then
                   Me.SendPropertyChanging
                   Me._dtAssignmentUpdateDate = value
                   Me.SendPropertyChanged("dtAssignmentUpdateDate")
               End If
           End Set
       End Property

	''' <summary>
	''' TinyInt covers 0 to 255, the same range as Byte, so any Byte assigned here fits the column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytDeleteFlag", DbType:="TinyInt", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property bytDeleteFlag() As Nullable(Of Byte)
		Get
			Return Me._bytDeleteFlag
		End Get
		Set
			If (_bytDeleteFlag.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytDeleteFlag = value
				Me.SendPropertyChanged("bytDeleteFlag")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property dtLastSyncDate() As Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (_dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szInsertID", DbType:="VarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtInsertDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property dtInsertDate() As Nullable(Of Date)
		Get
			Return Me._dtInsertDate
		End Get
		Set
			If (_dtInsertDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtInsertDate = value
				Me.SendPropertyChanged("dtInsertDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLastUpdateID", DbType:="VarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastUpdateDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property dtLastUpdateDate() As Nullable(Of Date)
		Get
			Return Me._dtLastUpdateDate
		End Get
		Set
			If (_dtLastUpdateDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastUpdateDate = value
				Me.SendPropertyChanged("dtLastUpdateDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Integer compare; re-assigning the current value, for example 5 over 5, skips both
	''' notifications and leaves the entity unmarked.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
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
	
	''' <summary>
	''' Unlike most columns this one keeps the default UpdateCheck, so its originally loaded value
	''' joins the UPDATE's WHERE clause and a row changed meanwhile in this column makes
	''' SubmitChanges report a change conflict.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_bytPositiveResolution", DbType:="TinyInt")>  _
	Public Property bytPositiveResolution() As Nullable(Of Byte)
		Get
			Return Me._bytPositiveResolution
		End Get
		Set
			If (_bytPositiveResolution.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._bytPositiveResolution = value
				Me.SendPropertyChanged("bytPositiveResolution")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientCompanyID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property lClientCompanyID() As Integer
		Get
			Return Me._lClientCompanyID
		End Get
		Set
			If ((Me._lClientCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lClientCompanyID = value
				Me.SendPropertyChanged("lClientCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lClientLocationID", DbType:="Int NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property lClientLocationID() As Integer
		Get
			Return Me._lClientLocationID
		End Get
		Set
			If ((Me._lClientLocationID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lClientLocationID = value
				Me.SendPropertyChanged("lClientLocationID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Plain nullable Int column compared with Nullable.Equals like the other optional columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint1", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property lint1() As Nullable(Of Integer)
		Get
			Return Me._lint1
		End Get
		Set
			If (_lint1.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lint1 = value
				Me.SendPropertyChanged("lint1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lint2", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property lint2() As Nullable(Of Integer)
		Get
			Return Me._lint2
		End Get
		Set
			If (_lint2.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lint2 = value
				Me.SendPropertyChanged("lint2")
			End If
		End Set
	End Property
	
	''' <summary>
	''' IsDbGenerated with AutoSync.Always makes LINQ to SQL leave this column out of inserts and
	''' read the database's value back into the field after both inserts and updates.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lAssignmentIdentity", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property lAssignmentIdentity() As Integer
		Get
			Return Me._lAssignmentIdentity
		End Get
		Set
			' A value assigned through this setter still raises events, but because the column is
			' database generated it is not written by inserts.
			If ((Me._lAssignmentIdentity = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lAssignmentIdentity = value
				Me.SendPropertyChanged("lAssignmentIdentity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised with an empty property name before any property changes, which is enough for a
	''' tracker to snapshot the entity.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

       ''' <summary>
       ''' Raised after a property's field is stored, carrying that property's name for bound
       ''' listeners.
       ''' </summary>
       Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#Region "Property Changing and Property Changed Related Events and Functions"

       ''' <summary>
       ''' One shared instance serves every changing notification, avoiding an allocation per setter
       ''' call; it names no property because only the fact of a change is reported.
       ''' </summary>
       Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

       ''' <summary>
       ''' Sends notification when property is changing. This method is invoked from the property setter with the name of the property being changed.
       ''' </summary>
       Protected Overridable Sub SendPropertyChanging()
           ' PropertyChangingEvent is Nothing while no handler is attached, so without a
           ' subscriber such as a DataContext the setter only stores the value.
           If (Me.PropertyChangingEvent IsNot Nothing) Then
               RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
           End If
       End Sub

       ''' <summary>
       ''' Sends notification when property is changed. This method is invoked from the property setter with the name of the property being changed.
       ''' </summary>
       ''' <param name="propertyName">The property being changed.</param>
       Protected Overridable Sub SendPropertyChanged(propertyName As [String])
           ' Subclasses overriding these Sub methods change the notification for every property at
           ' once, since each setter calls them.
           If (Me.PropertyChangedEvent IsNot Nothing) Then
               ' A new args object is built per call because it carries the name, for example
               ' "lOCID" when lOCID changes.
               RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
           End If
       End Sub

#End Region
   End Class

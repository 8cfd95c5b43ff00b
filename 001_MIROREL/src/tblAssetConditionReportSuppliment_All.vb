' Maps one row of dbo.tblAssetConditionReportSuppliment to an object that LINQ to SQL can load,
' track and save. Each column has a private field named in a Storage setting and a public property
' wrapped around it. When LINQ to SQL loads a row it writes straight into the fields. Code that
' assigns a property goes through a setter that compares the old and new values. Only when they
' differ does the setter call SendPropertyChanging, store the value, then call SendPropertyChanged
' with the property's name, so listeners see each real change as one Changing/Changed pair and an
' assignment of an equal value raises nothing.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' The table name comes only from this attribute, so the class name plays no part in the mapping.
''' No Column attribute below gives a Name, so LINQ to SQL uses each property's own name as the
''' column name, and renaming a property changes the column it points at.
''' </summary>
<Table(Name:="dbo.tblAssetConditionReportSuppliment")>
Public Class tblAssetConditionReportSuppliment_All
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One args object is shared by every instance and every setter, so raising PropertyChanging
	''' allocates nothing. Because it carries no property name, a handler cannot learn from it which
	''' property is changing; the name arrives only with the PropertyChanged that follows.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing field for the primary key. Its Char(36) column is fixed-width, so SQL Server pads a
	''' shorter stored value with trailing spaces. For example, "ab" is read back as "ab" followed
	''' by 34 spaces, and the ordinal String.Equals in the setter then treats the two as different.
	''' </summary>
	Private _sConditionReportSupplimentID As String
	
	''' <summary>
	''' lOCID and lOLID are plain Integers, so a new object holds 0 in both until they are assigned,
	''' and 0 is what reaches the NOT NULL column if nothing sets them. lORID, between them, is
	''' nullable and can stay Nothing.
	''' </summary>
	Private _lOCID As Integer
	
	Private _lORID As System.Nullable(Of Integer)
	
	Private _lOLID As Integer
	
	''' <summary>
	''' Second Char(36) NOT NULL column; the same trailing-space padding applies to it as to the
	''' primary key.
	''' </summary>
	Private _sAssetConditionReportID As String
	
	''' <summary>
	''' lSupplimentItem1 through lSupplimentItem30 are nullable Int columns. Here Nothing stands for
	''' a NULL column, and the setters keep that distinct from 0.
	''' </summary>
	Private _lSupplimentItem1 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem2 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem3 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem4 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem5 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem6 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem7 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem8 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem9 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem10 As System.Nullable(Of Integer)

    Private _lSupplimentItem11 As System.Nullable(Of Integer)

    Private _lSupplimentItem12 As System.Nullable(Of Integer)

    Private _lSupplimentItem13 As System.Nullable(Of Integer)

    Private _lSupplimentItem14 As System.Nullable(Of Integer)

    Private _lSupplimentItem15 As System.Nullable(Of Integer)

    Private _lSupplimentItem16 As System.Nullable(Of Integer)

    Private _lSupplimentItem17 As System.Nullable(Of Integer)

    Private _lSupplimentItem18 As System.Nullable(Of Integer)

    Private _lSupplimentItem19 As System.Nullable(Of Integer)

    Private _lSupplimentItem20 As System.Nullable(Of Integer)

    Private _lSupplimentItem21 As System.Nullable(Of Integer)

    Private _lSupplimentItem22 As System.Nullable(Of Integer)

    Private _lSupplimentItem23 As System.Nullable(Of Integer)

    Private _lSupplimentItem24 As System.Nullable(Of Integer)

    Private _lSupplimentItem25 As System.Nullable(Of Integer)

    Private _lSupplimentItem26 As System.Nullable(Of Integer)

    Private _lSupplimentItem27 As System.Nullable(Of Integer)

    Private _lSupplimentItem28 As System.Nullable(Of Integer)

    Private _lSupplimentItem29 As System.Nullable(Of Integer)

    Private _lSupplimentItem30 As System.Nullable(Of Integer)

	
	''' <summary>
	''' Items 31 to 35 and 36 to 40 are VarChar(50) strings, split by the audit fields below.
	''' Declaration order has no effect, since each column is tied to its field only through the
	''' Storage name.
	''' </summary>
	Private _szSupplimentItem31 As String
	
	Private _szSupplimentItem32 As String
	
	Private _szSupplimentItem33 As String
	
	Private _szSupplimentItem34 As String
	
	Private _szSupplimentItem35 As String
	
	''' <summary>
	''' The sync, insert, update and concurrency fields are ordinary mapped columns. Nothing in this
	''' class fills them in or stamps them when the row is saved.
	''' </summary>
	Private _dtLastSyncDate As System.Nullable(Of Date)
	
	Private _szInsertID As String
	
	Private _dtInsertDate As System.Nullable(Of Date)
	
	Private _szLastUpdateID As String
	
	Private _dtLastUpdateDate As System.Nullable(Of Date)
	
	''' <summary>
	''' SmallInt holds -32768 to 32767. The mapping gives this column no IsVersion or UpdateCheck
	''' setting, so LINQ to SQL treats it like every other column, and nothing here increments it.
	''' </summary>
	Private _iConcurrencyID As System.Nullable(Of Short)
	
	Private _szSupplimentItem36 As String
	
	Private _szSupplimentItem37 As String
	
	Private _szSupplimentItem38 As String
	
	Private _szSupplimentItem39 As String
	
	Private _szSupplimentItem40 As String
	
	''' <summary>
	''' Items 41 and 42 return to nullable Ints, and items 43 to 45 are nullable Decimals on Money
	''' columns.
	''' </summary>
	Private _lSupplimentItem41 As System.Nullable(Of Integer)
	
	Private _lSupplimentItem42 As System.Nullable(Of Integer)
	
	''' <summary>
	''' Nullable(Of Decimal).Equals compares numeric value. Changing 1.5 to 1.50 therefore counts as
	''' no change and raises no events, even though the Decimal's scale differs.
	''' </summary>
	Private _cSupplimentItem43 As System.Nullable(Of Decimal)
	
	Private _cSupplimentItem44 As System.Nullable(Of Decimal)
	
	Private _cSupplimentItem45 As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Raised by SendPropertyChanging before a field is overwritten. LINQ to SQL subscribes to it
	''' on tracked entities so it can copy the original values before the first edit.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after the field already holds the new value, carrying that property's name, so a
	''' listener reading the property inside its handler sees the new value.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' A fresh instance has every field at its type default: Nothing for strings and Nullable
	''' fields, and 0 for lOCID and lOLID. Construction raises no events; only later assignments
	''' through the properties do.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsPrimaryKey makes this the identity LINQ to SQL uses to match loaded rows to objects and to
	''' locate the row for updates and deletes. LINQ to SQL does not allow the key of a tracked
	''' object to change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sConditionReportSupplimentID", DbType:="Char(36) NOT NULL", CanBeNull:=false, IsPrimaryKey:=true)>  _
	Public Property sConditionReportSupplimentID() As String
		Get
			' Getters return the field as stored, with no trimming of Char padding and no
			' conversion of Nothing.
			Return Me._sConditionReportSupplimentID
		End Get
		Set
			' String.Equals(a, b) is the shared, ordinal, case-sensitive form, and it accepts
			' Nothing on either side. Nothing to Nothing is no change, but Nothing to "x", or "A"
			' to "a", is a change and raises both events.
			If (String.Equals(Me._sConditionReportSupplimentID, value) = false) Then
				' Order matters. Changing must fire while the field still holds the old value, so
				' a tracker that snapshots on this event records the original value and not the
				' new one.
				Me.SendPropertyChanging
				Me._sConditionReportSupplimentID = value
				' The name is a literal string. Renaming the property without updating it would
				' send listeners a name that matches no property.
				Me.SendPropertyChanged("sConditionReportSupplimentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
	Public Property lOCID() As Integer
		Get
			Return Me._lOCID
		End Get
		Set
			' Plain Integer comparison with =. Assigning the same number, for example 5 over 5,
			' returns without any event.
			If ((Me._lOCID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._lOCID = value
				Me.SendPropertyChanged("lOCID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable Int column, unlike lOCID and lOLID on either side of it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lORID", DbType:="Int")>  _
	Public Property lORID() As System.Nullable(Of Integer)
		Get
			Return Me._lORID
		End Get
		Set
			' Nullable(Of Integer).Equals treats two Nothing values as equal, and treats Nothing
			' and 0 as different. So setting 0 over Nothing, or Nothing over 0, raises both
			' events.
			If (Me._lORID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lORID = value
				Me.SendPropertyChanged("lORID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Because the property type is a plain Integer, assigning Nothing to it in VB stores 0 rather
	''' than NULL.
	''' </summary>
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
	
	''' <summary>
	''' CanBeNull:=false marks the column non-nullable for the mapping; the setter itself makes no
	''' null check of its own.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sAssetConditionReportID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
	Public Property sAssetConditionReportID() As String
		Get
			Return Me._sAssetConditionReportID
		End Get
		Set
			If (String.Equals(Me._sAssetConditionReportID, value) = false) Then
				Me.SendPropertyChanging
				Me._sAssetConditionReportID = value
				Me.SendPropertyChanged("sAssetConditionReportID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Every numbered item property follows the same guard-then-notify pattern. Only the Storage
	''' name and the literal passed to SendPropertyChanged differ, and both must match this
	''' property's own field and name.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem1", DbType:="Int")>  _
	Public Property lSupplimentItem1() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem1
		End Get
		Set
			If (Me._lSupplimentItem1.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem1 = value
				Me.SendPropertyChanged("lSupplimentItem1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem2", DbType:="Int")>  _
	Public Property lSupplimentItem2() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem2
		End Get
		Set
			If (Me._lSupplimentItem2.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem2 = value
				Me.SendPropertyChanged("lSupplimentItem2")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem3", DbType:="Int")>  _
	Public Property lSupplimentItem3() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem3
		End Get
		Set
			If (Me._lSupplimentItem3.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem3 = value
				Me.SendPropertyChanged("lSupplimentItem3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem4", DbType:="Int")>  _
	Public Property lSupplimentItem4() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem4
		End Get
		Set
			If (Me._lSupplimentItem4.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem4 = value
				Me.SendPropertyChanged("lSupplimentItem4")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem5", DbType:="Int")>  _
	Public Property lSupplimentItem5() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem5
		End Get
		Set
			If (Me._lSupplimentItem5.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem5 = value
				Me.SendPropertyChanged("lSupplimentItem5")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem6", DbType:="Int")>  _
	Public Property lSupplimentItem6() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem6
		End Get
		Set
			If (Me._lSupplimentItem6.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem6 = value
				Me.SendPropertyChanged("lSupplimentItem6")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem7", DbType:="Int")>  _
	Public Property lSupplimentItem7() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem7
		End Get
		Set
			If (Me._lSupplimentItem7.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem7 = value
				Me.SendPropertyChanged("lSupplimentItem7")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem8", DbType:="Int")>  _
	Public Property lSupplimentItem8() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem8
		End Get
		Set
			If (Me._lSupplimentItem8.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem8 = value
				Me.SendPropertyChanged("lSupplimentItem8")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem9", DbType:="Int")>  _
	Public Property lSupplimentItem9() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem9
		End Get
		Set
			If (Me._lSupplimentItem9.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem9 = value
				Me.SendPropertyChanged("lSupplimentItem9")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem10", DbType:="Int")>  _
	Public Property lSupplimentItem10() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem10
		End Get
		Set
			If (Me._lSupplimentItem10.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem10 = value
				Me.SendPropertyChanged("lSupplimentItem10")
			End If
		End Set
	End Property

    ''' <summary>
    ''' From item 11 on, the attributes drop the trailing line-continuation underscore. VB accepts
    ''' an attribute on the line above its member without one, so the mapping is unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem11", DbType:="Int")>
    Public Property lSupplimentItem11() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem11
        End Get
        Set
            If (Me._lSupplimentItem11.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem11 = value
                Me.SendPropertyChanged("lSupplimentItem11")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem12", DbType:="Int")>
    Public Property lSupplimentItem12() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem12
        End Get
        Set
            If (Me._lSupplimentItem12.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem12 = value
                Me.SendPropertyChanged("lSupplimentItem12")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem13", DbType:="Int")>
    Public Property lSupplimentItem13() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem13
        End Get
        Set
            If (Me._lSupplimentItem13.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem13 = value
                Me.SendPropertyChanged("lSupplimentItem13")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem14", DbType:="Int")>
    Public Property lSupplimentItem14() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem14
        End Get
        Set
            If (Me._lSupplimentItem14.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem14 = value
                Me.SendPropertyChanged("lSupplimentItem14")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem15", DbType:="Int")>
    Public Property lSupplimentItem15() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem15
        End Get
        Set
            If (Me._lSupplimentItem15.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem15 = value
                Me.SendPropertyChanged("lSupplimentItem15")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem16", DbType:="Int")>
    Public Property lSupplimentItem16() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem16
        End Get
        Set
            If (Me._lSupplimentItem16.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem16 = value
                Me.SendPropertyChanged("lSupplimentItem16")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem17", DbType:="Int")>
    Public Property lSupplimentItem17() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem17
        End Get
        Set
            If (Me._lSupplimentItem17.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem17 = value
                Me.SendPropertyChanged("lSupplimentItem17")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem18", DbType:="Int")>
    Public Property lSupplimentItem18() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem18
        End Get
        Set
            If (Me._lSupplimentItem18.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem18 = value
                Me.SendPropertyChanged("lSupplimentItem18")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem19", DbType:="Int")>
    Public Property lSupplimentItem19() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem19
        End Get
        Set
            If (Me._lSupplimentItem19.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem19 = value
                Me.SendPropertyChanged("lSupplimentItem19")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem20", DbType:="Int")>
    Public Property lSupplimentItem20() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem20
        End Get
        Set
            If (Me._lSupplimentItem20.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem20 = value
                Me.SendPropertyChanged("lSupplimentItem20")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem21", DbType:="Int")>
    Public Property lSupplimentItem21() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem21
        End Get
        Set
            If (Me._lSupplimentItem21.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem21 = value
                Me.SendPropertyChanged("lSupplimentItem21")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem22", DbType:="Int")>
    Public Property lSupplimentItem22() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem22
        End Get
        Set
            If (Me._lSupplimentItem22.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem22 = value
                Me.SendPropertyChanged("lSupplimentItem22")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem23", DbType:="Int")>
    Public Property lSupplimentItem23() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem23
        End Get
        Set
            If (Me._lSupplimentItem23.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem23 = value
                Me.SendPropertyChanged("lSupplimentItem23")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem24", DbType:="Int")>
    Public Property lSupplimentItem24() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem24
        End Get
        Set
            If (Me._lSupplimentItem24.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem24 = value
                Me.SendPropertyChanged("lSupplimentItem24")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem25", DbType:="Int")>
    Public Property lSupplimentItem25() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem25
        End Get
        Set
            If (Me._lSupplimentItem25.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem25 = value
                Me.SendPropertyChanged("lSupplimentItem25")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem26", DbType:="Int")>
    Public Property lSupplimentItem26() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem26
        End Get
        Set
            If (Me._lSupplimentItem26.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem26 = value
                Me.SendPropertyChanged("lSupplimentItem26")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem27", DbType:="Int")>
    Public Property lSupplimentItem27() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem27
        End Get
        Set
            If (Me._lSupplimentItem27.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem27 = value
                Me.SendPropertyChanged("lSupplimentItem27")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem28", DbType:="Int")>
    Public Property lSupplimentItem28() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem28
        End Get
        Set
            If (Me._lSupplimentItem28.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem28 = value
                Me.SendPropertyChanged("lSupplimentItem28")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem29", DbType:="Int")>
    Public Property lSupplimentItem29() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem29
        End Get
        Set
            If (Me._lSupplimentItem29.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem29 = value
                Me.SendPropertyChanged("lSupplimentItem29")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Last of the contiguous nullable Int items. The numbering continues with string columns, and
    ''' the type can be read from each prefix used here: l for Int, sz for VarChar, c for Money.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem30", DbType:="Int")>
    Public Property lSupplimentItem30() As System.Nullable(Of Integer)
        Get
            Return Me._lSupplimentItem30
        End Get
        Set
            If (Me._lSupplimentItem30.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lSupplimentItem30 = value
                Me.SendPropertyChanged("lSupplimentItem30")
            End If
        End Set
    End Property
	
	''' <summary>
	''' VarChar(50) string column; the setter checks no length against the 50-character column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem31", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem31() As String
		Get
			Return Me._szSupplimentItem31
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem31, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem31 = value
				Me.SendPropertyChanged("szSupplimentItem31")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem32", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem32() As String
		Get
			Return Me._szSupplimentItem32
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem32, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem32 = value
				Me.SendPropertyChanged("szSupplimentItem32")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem33", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem33() As String
		Get
			Return Me._szSupplimentItem33
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem33, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem33 = value
				Me.SendPropertyChanged("szSupplimentItem33")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem34", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem34() As String
		Get
			Return Me._szSupplimentItem34
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem34, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem34 = value
				Me.SendPropertyChanged("szSupplimentItem34")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem35", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem35() As String
		Get
			Return Me._szSupplimentItem35
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem35, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem35 = value
				Me.SendPropertyChanged("szSupplimentItem35")
			End If
		End Set
	End Property
	
	''' <summary>
	''' DateTime columns store time to about a three-hundredth of a second, so a Date set here can
	''' come back from the database rounded. Nullable(Of Date).Equals compares ticks and ignores
	''' Kind, so the reloaded value then counts as different from the one assigned.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
	Public Property dtLastSyncDate() As System.Nullable(Of Date)
		Get
			Return Me._dtLastSyncDate
		End Get
		Set
			If (Me._dtLastSyncDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._dtLastSyncDate = value
				Me.SendPropertyChanged("dtLastSyncDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' szInsertID and szLastUpdateID are VarChar(50) strings compared ordinally, exactly like the
	''' item strings.
	''' </summary>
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
			' dtInsertDate and dtLastUpdateDate use the same nullable Date comparison, so setting
			' the same moment again raises nothing.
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
			' Nullable(Of Short).Equals applies the same rule as the Int items: Nothing to 0 is a
			' change.
			If (Me._iConcurrencyID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._iConcurrencyID = value
				Me.SendPropertyChanged("iConcurrencyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Items 36 to 40 sit after the audit columns in the file, but they map and behave exactly like
	''' items 31 to 35.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem36", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem36() As String
		Get
			Return Me._szSupplimentItem36
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem36, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem36 = value
				Me.SendPropertyChanged("szSupplimentItem36")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem37", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem37() As String
		Get
			Return Me._szSupplimentItem37
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem37, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem37 = value
				Me.SendPropertyChanged("szSupplimentItem37")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem38", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem38() As String
		Get
			Return Me._szSupplimentItem38
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem38, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem38 = value
				Me.SendPropertyChanged("szSupplimentItem38")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem39", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem39() As String
		Get
			Return Me._szSupplimentItem39
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem39, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem39 = value
				Me.SendPropertyChanged("szSupplimentItem39")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szSupplimentItem40", DbType:="VarChar(50)")>  _
	Public Property szSupplimentItem40() As String
		Get
			Return Me._szSupplimentItem40
		End Get
		Set
			If (String.Equals(Me._szSupplimentItem40, value) = false) Then
				Me.SendPropertyChanging
				Me._szSupplimentItem40 = value
				Me.SendPropertyChanged("szSupplimentItem40")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem41", DbType:="Int")>  _
	Public Property lSupplimentItem41() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem41
		End Get
		Set
			If (Me._lSupplimentItem41.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem41 = value
				Me.SendPropertyChanged("lSupplimentItem41")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Item 42 follows the nullable Int pattern of items 1 to 30, despite its place after the
	''' strings.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lSupplimentItem42", DbType:="Int")>  _
	Public Property lSupplimentItem42() As System.Nullable(Of Integer)
		Get
			Return Me._lSupplimentItem42
		End Get
		Set
			If (Me._lSupplimentItem42.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._lSupplimentItem42 = value
				Me.SendPropertyChanged("lSupplimentItem42")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Decimal in memory can hold more digits than the Money column keeps. A value with more
	''' than four decimal places may therefore come back rounded after a save and reload, and the
	''' setter would then see a different value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cSupplimentItem43", DbType:="Money")>  _
	Public Property cSupplimentItem43() As System.Nullable(Of Decimal)
		Get
			Return Me._cSupplimentItem43
		End Get
		Set
			If (Me._cSupplimentItem43.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cSupplimentItem43 = value
				Me.SendPropertyChanged("cSupplimentItem43")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cSupplimentItem44", DbType:="Money")>  _
	Public Property cSupplimentItem44() As System.Nullable(Of Decimal)
		Get
			Return Me._cSupplimentItem44
		End Get
		Set
			If (Me._cSupplimentItem44.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cSupplimentItem44 = value
				Me.SendPropertyChanged("cSupplimentItem44")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cSupplimentItem45", DbType:="Money")>  _
	Public Property cSupplimentItem45() As System.Nullable(Of Decimal)
		Get
			Return Me._cSupplimentItem45
		End Get
		Set
			' Assigning Nothing over a stored amount is a change and raises both events, and so is
			' assigning any amount over Nothing.
			If (Me._cSupplimentItem45.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._cSupplimentItem45 = value
				Me.SendPropertyChanged("cSupplimentItem45")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Protected and Overridable, so a subclass can hook every setter at once by overriding this
	''' one method. It checks the PropertyChangingEvent backing field that VB generates for the
	''' event, so when nothing has subscribed the call does nothing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			' The shared args with no property name are passed on every call, whichever property
			' is changing.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called by every setter after the field has been written, with that property's literal name.
	''' A new args object is built per call because the name differs each time.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' Handlers run synchronously before the setter returns. An exception thrown by a
			' handler therefore surfaces from the property assignment, after the field has already
			' taken the new value.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Maps dbo.tblCalmeTecQImport through attributes, so the class name does not have to match the
''' table. Every mapped column names a Storage field. When LINQ to SQL loads a row it writes
''' those private fields directly, bypassing the setters, so no change events fire while a row
''' is being read in.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblCalmeTecQImport")>
Public Class tblCalmeTecQImport_All
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One PropertyChangingEventArgs with an empty property name is shared by every instance and
    ''' reused for every PropertyChanging raise, so a setter allocates nothing before a change. The
    ''' empty name is enough for LINQ to SQL's change tracker. It reacts to the event by copying the
    ''' object's original values before the first edit, not by checking which property is changing.
    ''' A handler that needs the specific member name has to listen to PropertyChanged instead,
    ''' whose arguments carry it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' This stays 0 until the database assigns it on insert; see lCalmeTecQImportID.
    ''' </summary>
    Private _lCalmeTecQImportID As Integer
    
    ''' <summary>
    ''' Backs lOCID, an Int NOT NULL column. A new object starts at 0. LINQ to SQL puts every mapped
    ''' column except the generated key into its INSERT, so a row submitted without setting this
    ''' property is stored with 0, not with any default the table may define.
    ''' </summary>
    Private _lOCID As Integer
    
    ''' <summary>
    ''' Backs lORID, a nullable Int column. Nothing here is written as SQL NULL. It is not the same
    ''' as 0, and the setter treats a move between the two as a change.
    ''' </summary>
    Private _lORID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Backs lOLID. Like _lOCID it is non-nullable in both the class and the table, so 0 is the
    ''' value written when nothing else is assigned.
    ''' </summary>
    Private _lOLID As Integer
    
    ''' <summary>
    ''' Backs sBatchID. It starts as Nothing even though the column is Char(36) NOT NULL, so a value
    ''' has to be assigned before the row is inserted or the database refuses the NULL.
    ''' </summary>
    Private _sBatchID As String
    
    ''' <summary>
    ''' Backs lImportTypeID, nullable on both sides, so Nothing is stored as NULL and read back as
    ''' Nothing.
    ''' </summary>
    Private _lImportTypeID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The seventy _szShortText fields and five _szLongText fields that follow all start as
    ''' Nothing. Any text column never assigned is therefore inserted as NULL, not as an empty
    ''' string.
    ''' </summary>
    Private _szShortText1 As String
    
    Private _szShortText2 As String
    
    Private _szShortText3 As String
    
    Private _szShortText4 As String
    
    Private _szShortText5 As String
    
    Private _szShortText6 As String
    
    Private _szShortText7 As String
    
    Private _szShortText8 As String
    
    Private _szShortText9 As String
    
    Private _szShortText10 As String
    
    Private _szShortText11 As String
    
    Private _szShortText12 As String
    
    Private _szShortText13 As String
    
    Private _szShortText14 As String
    
    Private _szShortText15 As String
    
    Private _szShortText16 As String
    
    Private _szShortText17 As String
    
    Private _szShortText18 As String
    
    Private _szShortText19 As String
    
    Private _szShortText20 As String
    
    Private _szShortText21 As String
    
    Private _szShortText22 As String
    
    Private _szShortText23 As String
    
    Private _szShortText24 As String
    
    Private _szShortText25 As String
    
    Private _szShortText26 As String
    
    Private _szShortText27 As String
    
    Private _szShortText28 As String
    
    Private _szShortText29 As String
    
    Private _szShortText30 As String
    
    Private _szShortText31 As String
    
    Private _szShortText32 As String
    
    Private _szShortText33 As String
    
    Private _szShortText34 As String
    
    Private _szShortText35 As String
    
    Private _szShortText36 As String
    
    Private _szShortText37 As String
    
    Private _szShortText38 As String
    
    Private _szShortText39 As String
    
    Private _szShortText40 As String
    
    Private _szShortText41 As String
    
    Private _szShortText42 As String
    
    Private _szShortText43 As String
    
    Private _szShortText44 As String
    
    Private _szShortText45 As String
    
    Private _szShortText46 As String
    
    Private _szShortText47 As String
    
    Private _szShortText48 As String
    
    Private _szShortText49 As String
    
    Private _szShortText50 As String
    
    Private _szShortText51 As String
    
    Private _szShortText52 As String
    
    Private _szShortText53 As String
    
    Private _szShortText54 As String
    
    Private _szShortText55 As String
    
    Private _szShortText56 As String
    
    Private _szShortText57 As String
    
    Private _szShortText58 As String
    
    Private _szShortText59 As String
    
    Private _szShortText60 As String
    
    Private _szShortText61 As String
    
    Private _szShortText62 As String
    
    Private _szShortText63 As String
    
    Private _szShortText64 As String
    
    Private _szShortText65 As String
    
    Private _szShortText66 As String
    
    Private _szShortText67 As String
    
    Private _szShortText68 As String
    
    Private _szShortText69 As String
    
    Private _szShortText70 As String
    
    ''' <summary>
    ''' The long-text fields map to VarChar(1024) columns instead of VarChar(100). Apart from the
    ''' width, they are handled exactly like the short ones.
    ''' </summary>
    Private _szLongText1 As String
    
    Private _szLongText2 As String
    
    Private _szLongText3 As String
    
    Private _szLongText4 As String
    
    Private _szLongText5 As String
    
    ''' <summary>
    ''' Backs dtLastSyncDate. A .NET Date covers a wider range and a finer precision than SQL
    ''' Server's DateTime type, so the value held here may differ from the value that comes back
    ''' after a round trip through the table.
    ''' </summary>
    Private _dtLastSyncDate As System.Nullable(Of Date)
    
    Private _szInsertID As String
    
    Private _dtInsertDate As System.Nullable(Of Date)
    
    Private _szLastUpdateID As String
    
    Private _dtLastUpdateDate As System.Nullable(Of Date)
    
    ''' <summary>
    ''' Backs iConcurrencyID, a Short matching the SmallInt column, so it holds values from -32768
    ''' to 32767. Nothing in the mapping marks it as a version or timestamp member, so LINQ to SQL
    ''' gives it no special role in concurrency checks.
    ''' </summary>
    Private _iConcurrencyID As System.Nullable(Of Short)
    
    ''' <summary>
    ''' The constructor sets no field. A new object starts with 0 in the key, lOCID and lOLID, and
    ''' Nothing everywhere else. It raises no events and is not tracked until it is handed to a
    ''' DataContext, for example through InsertOnSubmit or Attach.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The key is an identity column. Because IsDbGenerated is set, LINQ to SQL leaves it out
    ''' of the INSERT, and AutoSync OnInsert reads the generated value back into _lCalmeTecQImportID
    ''' after SubmitChanges. Until then, a new object holds 0. Once the object is tracked,
    ''' changing this key makes SubmitChanges fail, because LINQ to SQL does not allow the
    ''' identity of a tracked object to change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lCalmeTecQImportID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property lCalmeTecQImportID() As Integer
        Get
            Return Me._lCalmeTecQImportID
        End Get
        Set
            ' Integer comparison with <> means that assigning the same value again, for example 7
            ' over 7, raises no event. Neither the change tracker nor a bound control hears about
            ' it.
            If (Me._lCalmeTecQImportID <> value) Then
                ' PropertyChanging is raised before the field is overwritten because LINQ to SQL's
                ' tracker takes its copy of the original values at this point. Raising it after
                ' the assignment would record the new value as the original, and SubmitChanges
                ' would then see no difference to write.
                Me.SendPropertyChanging
                Me._lCalmeTecQImportID = value
                ' The name passed here must match the property name exactly, because
                ' PropertyChanged handlers such as data bindings look members up by that string.
                ' It is a literal, so renaming the property means updating it by hand.
                Me.SendPropertyChanged("lCalmeTecQImportID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The attribute gives no Name, so LINQ to SQL uses the member name lOCID as the column name.
    ''' Renaming this property changes the column that queries and inserts refer to. The same holds
    ''' for every mapped property in the class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOCID", DbType:="Int NOT NULL")>  _
    Public Property lOCID() As Integer
        Get
            Return Me._lOCID
        End Get
        Set
            If (Me._lOCID <> value) Then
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
            ' For a Nullable, Equals is True when both sides are Nothing or both hold the same
            ' number. Nothing to Nothing raises no events. Nothing to 0, or 0 to Nothing, raises
            ' both events, because only one side has a value.
            If (Me._lORID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lORID = value
                Me.SendPropertyChanged("lORID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Like lOCID, this property is a plain Integer, not Nullable(Of Integer), so it cannot express
    ''' NULL. An unset 0 and an assigned 0 look the same to any code reading it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lOLID", DbType:="Int NOT NULL")>  _
    Public Property lOLID() As Integer
        Get
            Return Me._lOLID
        End Get
        Set
            If (Me._lOLID <> value) Then
                Me.SendPropertyChanging
                Me._lOLID = value
                Me.SendPropertyChanged("lOLID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Char(36) is fixed-length, so SQL Server pads a shorter value with trailing spaces. For
    ''' example, "ABC" is stored as those three letters followed by 33 spaces and comes back 36
    ''' characters long.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_sBatchID", DbType:="Char(36) NOT NULL", CanBeNull:=false)>  _
    Public Property sBatchID() As String
        Get
            Return Me._sBatchID
        End Get
        Set
            ' String.Equals here is ordinal and case-sensitive, and Nothing differs from "". So
            ' "abc" to "ABC", or Nothing to "", each raise both events. A value read back from the
            ' Char(36) column keeps its trailing spaces, so assigning the unpadded text, such as
            ' "ABC" over "ABC" plus 33 spaces, also counts as a change.
            If (String.Equals(Me._sBatchID, value) = false) Then
                Me.SendPropertyChanging
                Me._sBatchID = value
                Me.SendPropertyChanged("sBatchID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lImportTypeID", DbType:="Int")>  _
    Public Property lImportTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._lImportTypeID
        End Get
        Set
            If (Me._lImportTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._lImportTypeID = value
                Me.SendPropertyChanged("lImportTypeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' VarChar(100) is a non-Unicode column of at most 100 characters. Characters that the column's
    ''' code page cannot represent may be stored as substitutes, so a string read back can differ
    ''' from the one assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText1", DbType:="VarChar(100)")>  _
    Public Property szShortText1() As String
        Get
            Return Me._szShortText1
        End Get
        Set
            ' Every text setter compares with String.Equals before raising anything. A batch that
            ' assigns every column on each pass therefore notifies only for the columns whose text
            ' actually differs.
            If (String.Equals(Me._szShortText1, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText1 = value
                Me.SendPropertyChanged("szShortText1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText2", DbType:="VarChar(100)")>  _
    Public Property szShortText2() As String
        Get
            Return Me._szShortText2
        End Get
        Set
            If (String.Equals(Me._szShortText2, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText2 = value
                Me.SendPropertyChanged("szShortText2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText3", DbType:="VarChar(100)")>  _
    Public Property szShortText3() As String
        Get
            Return Me._szShortText3
        End Get
        Set
            If (String.Equals(Me._szShortText3, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText3 = value
                Me.SendPropertyChanged("szShortText3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText4", DbType:="VarChar(100)")>  _
    Public Property szShortText4() As String
        Get
            Return Me._szShortText4
        End Get
        Set
            If (String.Equals(Me._szShortText4, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText4 = value
                Me.SendPropertyChanged("szShortText4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText5", DbType:="VarChar(100)")>  _
    Public Property szShortText5() As String
        Get
            Return Me._szShortText5
        End Get
        Set
            If (String.Equals(Me._szShortText5, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText5 = value
                Me.SendPropertyChanged("szShortText5")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText6", DbType:="VarChar(100)")>  _
    Public Property szShortText6() As String
        Get
            Return Me._szShortText6
        End Get
        Set
            If (String.Equals(Me._szShortText6, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText6 = value
                Me.SendPropertyChanged("szShortText6")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText7", DbType:="VarChar(100)")>  _
    Public Property szShortText7() As String
        Get
            Return Me._szShortText7
        End Get
        Set
            If (String.Equals(Me._szShortText7, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText7 = value
                Me.SendPropertyChanged("szShortText7")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText8", DbType:="VarChar(100)")>  _
    Public Property szShortText8() As String
        Get
            Return Me._szShortText8
        End Get
        Set
            If (String.Equals(Me._szShortText8, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText8 = value
                Me.SendPropertyChanged("szShortText8")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText9", DbType:="VarChar(100)")>  _
    Public Property szShortText9() As String
        Get
            Return Me._szShortText9
        End Get
        Set
            If (String.Equals(Me._szShortText9, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText9 = value
                Me.SendPropertyChanged("szShortText9")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Each szShortText property differs from the others only in its number, its Storage field and
    ''' the literal it passes to SendPropertyChanged. When one is copied to add or edit a column,
    ''' all three must change together, because a Storage name left pointing at another field makes
    ''' LINQ to SQL load the column into the wrong member.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText10", DbType:="VarChar(100)")>  _
    Public Property szShortText10() As String
        Get
            Return Me._szShortText10
        End Get
        Set
            If (String.Equals(Me._szShortText10, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText10 = value
                Me.SendPropertyChanged("szShortText10")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText11", DbType:="VarChar(100)")>  _
    Public Property szShortText11() As String
        Get
            Return Me._szShortText11
        End Get
        Set
            If (String.Equals(Me._szShortText11, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText11 = value
                Me.SendPropertyChanged("szShortText11")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText12", DbType:="VarChar(100)")>  _
    Public Property szShortText12() As String
        Get
            Return Me._szShortText12
        End Get
        Set
            If (String.Equals(Me._szShortText12, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText12 = value
                Me.SendPropertyChanged("szShortText12")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText13", DbType:="VarChar(100)")>  _
    Public Property szShortText13() As String
        Get
            Return Me._szShortText13
        End Get
        Set
            If (String.Equals(Me._szShortText13, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText13 = value
                Me.SendPropertyChanged("szShortText13")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText14", DbType:="VarChar(100)")>  _
    Public Property szShortText14() As String
        Get
            Return Me._szShortText14
        End Get
        Set
            If (String.Equals(Me._szShortText14, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText14 = value
                Me.SendPropertyChanged("szShortText14")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText15", DbType:="VarChar(100)")>  _
    Public Property szShortText15() As String
        Get
            Return Me._szShortText15
        End Get
        Set
            If (String.Equals(Me._szShortText15, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText15 = value
                Me.SendPropertyChanged("szShortText15")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText16", DbType:="VarChar(100)")>  _
    Public Property szShortText16() As String
        Get
            Return Me._szShortText16
        End Get
        Set
            If (String.Equals(Me._szShortText16, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText16 = value
                Me.SendPropertyChanged("szShortText16")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText17", DbType:="VarChar(100)")>  _
    Public Property szShortText17() As String
        Get
            Return Me._szShortText17
        End Get
        Set
            If (String.Equals(Me._szShortText17, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText17 = value
                Me.SendPropertyChanged("szShortText17")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText18", DbType:="VarChar(100)")>  _
    Public Property szShortText18() As String
        Get
            Return Me._szShortText18
        End Get
        Set
            If (String.Equals(Me._szShortText18, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText18 = value
                Me.SendPropertyChanged("szShortText18")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText19", DbType:="VarChar(100)")>  _
    Public Property szShortText19() As String
        Get
            Return Me._szShortText19
        End Get
        Set
            If (String.Equals(Me._szShortText19, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText19 = value
                Me.SendPropertyChanged("szShortText19")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' When LINQ to SQL turns a query filter on one of these properties into SQL, the comparison
    ''' runs in SQL Server under the column's collation, which may be case-insensitive. The setter
    ''' compares case-sensitively in .NET, so the two can disagree about whether "abc" and "ABC" are
    ''' equal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText20", DbType:="VarChar(100)")>  _
    Public Property szShortText20() As String
        Get
            Return Me._szShortText20
        End Get
        Set
            If (String.Equals(Me._szShortText20, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText20 = value
                Me.SendPropertyChanged("szShortText20")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText21", DbType:="VarChar(100)")>  _
    Public Property szShortText21() As String
        Get
            Return Me._szShortText21
        End Get
        Set
            If (String.Equals(Me._szShortText21, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText21 = value
                Me.SendPropertyChanged("szShortText21")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText22", DbType:="VarChar(100)")>  _
    Public Property szShortText22() As String
        Get
            Return Me._szShortText22
        End Get
        Set
            If (String.Equals(Me._szShortText22, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText22 = value
                Me.SendPropertyChanged("szShortText22")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText23", DbType:="VarChar(100)")>  _
    Public Property szShortText23() As String
        Get
            Return Me._szShortText23
        End Get
        Set
            If (String.Equals(Me._szShortText23, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText23 = value
                Me.SendPropertyChanged("szShortText23")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText24", DbType:="VarChar(100)")>  _
    Public Property szShortText24() As String
        Get
            Return Me._szShortText24
        End Get
        Set
            If (String.Equals(Me._szShortText24, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText24 = value
                Me.SendPropertyChanged("szShortText24")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText25", DbType:="VarChar(100)")>  _
    Public Property szShortText25() As String
        Get
            Return Me._szShortText25
        End Get
        Set
            If (String.Equals(Me._szShortText25, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText25 = value
                Me.SendPropertyChanged("szShortText25")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText26", DbType:="VarChar(100)")>  _
    Public Property szShortText26() As String
        Get
            Return Me._szShortText26
        End Get
        Set
            If (String.Equals(Me._szShortText26, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText26 = value
                Me.SendPropertyChanged("szShortText26")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText27", DbType:="VarChar(100)")>  _
    Public Property szShortText27() As String
        Get
            Return Me._szShortText27
        End Get
        Set
            If (String.Equals(Me._szShortText27, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText27 = value
                Me.SendPropertyChanged("szShortText27")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText28", DbType:="VarChar(100)")>  _
    Public Property szShortText28() As String
        Get
            Return Me._szShortText28
        End Get
        Set
            If (String.Equals(Me._szShortText28, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText28 = value
                Me.SendPropertyChanged("szShortText28")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText29", DbType:="VarChar(100)")>  _
    Public Property szShortText29() As String
        Get
            Return Me._szShortText29
        End Get
        Set
            If (String.Equals(Me._szShortText29, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText29 = value
                Me.SendPropertyChanged("szShortText29")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText30", DbType:="VarChar(100)")>  _
    Public Property szShortText30() As String
        Get
            Return Me._szShortText30
        End Get
        Set
            If (String.Equals(Me._szShortText30, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText30 = value
                Me.SendPropertyChanged("szShortText30")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText31", DbType:="VarChar(100)")>  _
    Public Property szShortText31() As String
        Get
            Return Me._szShortText31
        End Get
        Set
            If (String.Equals(Me._szShortText31, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText31 = value
                Me.SendPropertyChanged("szShortText31")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText32", DbType:="VarChar(100)")>  _
    Public Property szShortText32() As String
        Get
            Return Me._szShortText32
        End Get
        Set
            If (String.Equals(Me._szShortText32, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText32 = value
                Me.SendPropertyChanged("szShortText32")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText33", DbType:="VarChar(100)")>  _
    Public Property szShortText33() As String
        Get
            Return Me._szShortText33
        End Get
        Set
            If (String.Equals(Me._szShortText33, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText33 = value
                Me.SendPropertyChanged("szShortText33")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText34", DbType:="VarChar(100)")>  _
    Public Property szShortText34() As String
        Get
            Return Me._szShortText34
        End Get
        Set
            If (String.Equals(Me._szShortText34, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText34 = value
                Me.SendPropertyChanged("szShortText34")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' LINQ to SQL sends every one of these columns in each INSERT, NULLs included. A row with only
    ''' a few short texts filled still names all seventy-five text columns in the statement.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText35", DbType:="VarChar(100)")>  _
    Public Property szShortText35() As String
        Get
            Return Me._szShortText35
        End Get
        Set
            If (String.Equals(Me._szShortText35, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText35 = value
                Me.SendPropertyChanged("szShortText35")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText36", DbType:="VarChar(100)")>  _
    Public Property szShortText36() As String
        Get
            Return Me._szShortText36
        End Get
        Set
            If (String.Equals(Me._szShortText36, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText36 = value
                Me.SendPropertyChanged("szShortText36")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText37", DbType:="VarChar(100)")>  _
    Public Property szShortText37() As String
        Get
            Return Me._szShortText37
        End Get
        Set
            If (String.Equals(Me._szShortText37, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText37 = value
                Me.SendPropertyChanged("szShortText37")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText38", DbType:="VarChar(100)")>  _
    Public Property szShortText38() As String
        Get
            Return Me._szShortText38
        End Get
        Set
            If (String.Equals(Me._szShortText38, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText38 = value
                Me.SendPropertyChanged("szShortText38")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText39", DbType:="VarChar(100)")>  _
    Public Property szShortText39() As String
        Get
            Return Me._szShortText39
        End Get
        Set
            If (String.Equals(Me._szShortText39, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText39 = value
                Me.SendPropertyChanged("szShortText39")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText40", DbType:="VarChar(100)")>  _
    Public Property szShortText40() As String
        Get
            Return Me._szShortText40
        End Get
        Set
            If (String.Equals(Me._szShortText40, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText40 = value
                Me.SendPropertyChanged("szShortText40")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText41", DbType:="VarChar(100)")>  _
    Public Property szShortText41() As String
        Get
            Return Me._szShortText41
        End Get
        Set
            If (String.Equals(Me._szShortText41, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText41 = value
                Me.SendPropertyChanged("szShortText41")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText42", DbType:="VarChar(100)")>  _
    Public Property szShortText42() As String
        Get
            Return Me._szShortText42
        End Get
        Set
            If (String.Equals(Me._szShortText42, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText42 = value
                Me.SendPropertyChanged("szShortText42")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText43", DbType:="VarChar(100)")>  _
    Public Property szShortText43() As String
        Get
            Return Me._szShortText43
        End Get
        Set
            If (String.Equals(Me._szShortText43, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText43 = value
                Me.SendPropertyChanged("szShortText43")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText44", DbType:="VarChar(100)")>  _
    Public Property szShortText44() As String
        Get
            Return Me._szShortText44
        End Get
        Set
            If (String.Equals(Me._szShortText44, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText44 = value
                Me.SendPropertyChanged("szShortText44")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText45", DbType:="VarChar(100)")>  _
    Public Property szShortText45() As String
        Get
            Return Me._szShortText45
        End Get
        Set
            If (String.Equals(Me._szShortText45, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText45 = value
                Me.SendPropertyChanged("szShortText45")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText46", DbType:="VarChar(100)")>  _
    Public Property szShortText46() As String
        Get
            Return Me._szShortText46
        End Get
        Set
            If (String.Equals(Me._szShortText46, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText46 = value
                Me.SendPropertyChanged("szShortText46")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText47", DbType:="VarChar(100)")>  _
    Public Property szShortText47() As String
        Get
            Return Me._szShortText47
        End Get
        Set
            If (String.Equals(Me._szShortText47, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText47 = value
                Me.SendPropertyChanged("szShortText47")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText48", DbType:="VarChar(100)")>  _
    Public Property szShortText48() As String
        Get
            Return Me._szShortText48
        End Get
        Set
            If (String.Equals(Me._szShortText48, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText48 = value
                Me.SendPropertyChanged("szShortText48")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText49", DbType:="VarChar(100)")>  _
    Public Property szShortText49() As String
        Get
            Return Me._szShortText49
        End Get
        Set
            If (String.Equals(Me._szShortText49, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText49 = value
                Me.SendPropertyChanged("szShortText49")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' On UPDATE, LINQ to SQL writes only the columns whose current value differs from the copy
    ''' taken at the first PropertyChanging. Changing szShortText50 alone therefore sets just that
    ''' column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText50", DbType:="VarChar(100)")>  _
    Public Property szShortText50() As String
        Get
            Return Me._szShortText50
        End Get
        Set
            If (String.Equals(Me._szShortText50, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText50 = value
                Me.SendPropertyChanged("szShortText50")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText51", DbType:="VarChar(100)")>  _
    Public Property szShortText51() As String
        Get
            Return Me._szShortText51
        End Get
        Set
            If (String.Equals(Me._szShortText51, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText51 = value
                Me.SendPropertyChanged("szShortText51")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText52", DbType:="VarChar(100)")>  _
    Public Property szShortText52() As String
        Get
            Return Me._szShortText52
        End Get
        Set
            If (String.Equals(Me._szShortText52, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText52 = value
                Me.SendPropertyChanged("szShortText52")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText53", DbType:="VarChar(100)")>  _
    Public Property szShortText53() As String
        Get
            Return Me._szShortText53
        End Get
        Set
            If (String.Equals(Me._szShortText53, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText53 = value
                Me.SendPropertyChanged("szShortText53")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText54", DbType:="VarChar(100)")>  _
    Public Property szShortText54() As String
        Get
            Return Me._szShortText54
        End Get
        Set
            If (String.Equals(Me._szShortText54, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText54 = value
                Me.SendPropertyChanged("szShortText54")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText55", DbType:="VarChar(100)")>  _
    Public Property szShortText55() As String
        Get
            Return Me._szShortText55
        End Get
        Set
            If (String.Equals(Me._szShortText55, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText55 = value
                Me.SendPropertyChanged("szShortText55")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText56", DbType:="VarChar(100)")>  _
    Public Property szShortText56() As String
        Get
            Return Me._szShortText56
        End Get
        Set
            If (String.Equals(Me._szShortText56, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText56 = value
                Me.SendPropertyChanged("szShortText56")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText57", DbType:="VarChar(100)")>  _
    Public Property szShortText57() As String
        Get
            Return Me._szShortText57
        End Get
        Set
            If (String.Equals(Me._szShortText57, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText57 = value
                Me.SendPropertyChanged("szShortText57")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText58", DbType:="VarChar(100)")>  _
    Public Property szShortText58() As String
        Get
            Return Me._szShortText58
        End Get
        Set
            If (String.Equals(Me._szShortText58, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText58 = value
                Me.SendPropertyChanged("szShortText58")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText59", DbType:="VarChar(100)")>  _
    Public Property szShortText59() As String
        Get
            Return Me._szShortText59
        End Get
        Set
            If (String.Equals(Me._szShortText59, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText59 = value
                Me.SendPropertyChanged("szShortText59")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does no length check against the 100-character column width. A longer string is
    ''' held in the object unchanged, and the width only comes into play when SubmitChanges reaches
    ''' the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText60", DbType:="VarChar(100)")>  _
    Public Property szShortText60() As String
        Get
            Return Me._szShortText60
        End Get
        Set
            If (String.Equals(Me._szShortText60, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText60 = value
                Me.SendPropertyChanged("szShortText60")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText61", DbType:="VarChar(100)")>  _
    Public Property szShortText61() As String
        Get
            Return Me._szShortText61
        End Get
        Set
            If (String.Equals(Me._szShortText61, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText61 = value
                Me.SendPropertyChanged("szShortText61")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText62", DbType:="VarChar(100)")>  _
    Public Property szShortText62() As String
        Get
            Return Me._szShortText62
        End Get
        Set
            If (String.Equals(Me._szShortText62, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText62 = value
                Me.SendPropertyChanged("szShortText62")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText63", DbType:="VarChar(100)")>  _
    Public Property szShortText63() As String
        Get
            Return Me._szShortText63
        End Get
        Set
            If (String.Equals(Me._szShortText63, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText63 = value
                Me.SendPropertyChanged("szShortText63")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText64", DbType:="VarChar(100)")>  _
    Public Property szShortText64() As String
        Get
            Return Me._szShortText64
        End Get
        Set
            If (String.Equals(Me._szShortText64, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText64 = value
                Me.SendPropertyChanged("szShortText64")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText65", DbType:="VarChar(100)")>  _
    Public Property szShortText65() As String
        Get
            Return Me._szShortText65
        End Get
        Set
            If (String.Equals(Me._szShortText65, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText65 = value
                Me.SendPropertyChanged("szShortText65")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText66", DbType:="VarChar(100)")>  _
    Public Property szShortText66() As String
        Get
            Return Me._szShortText66
        End Get
        Set
            If (String.Equals(Me._szShortText66, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText66 = value
                Me.SendPropertyChanged("szShortText66")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText67", DbType:="VarChar(100)")>  _
    Public Property szShortText67() As String
        Get
            Return Me._szShortText67
        End Get
        Set
            If (String.Equals(Me._szShortText67, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText67 = value
                Me.SendPropertyChanged("szShortText67")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText68", DbType:="VarChar(100)")>  _
    Public Property szShortText68() As String
        Get
            Return Me._szShortText68
        End Get
        Set
            If (String.Equals(Me._szShortText68, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText68 = value
                Me.SendPropertyChanged("szShortText68")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText69", DbType:="VarChar(100)")>  _
    Public Property szShortText69() As String
        Get
            Return Me._szShortText69
        End Get
        Set
            If (String.Equals(Me._szShortText69, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText69 = value
                Me.SendPropertyChanged("szShortText69")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the last of the seventy short-text columns. The class has no indexer or collection
    ''' over them, so code that fills them by position must name each property itself.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szShortText70", DbType:="VarChar(100)")>  _
    Public Property szShortText70() As String
        Get
            Return Me._szShortText70
        End Get
        Set
            If (String.Equals(Me._szShortText70, value) = false) Then
                Me.SendPropertyChanging
                Me._szShortText70 = value
                Me.SendPropertyChanged("szShortText70")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Up to 1024 characters fit in each of the five long-text columns, against 100 in the short
    ''' ones. Text wider than a short column can only be held in one of these.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongText1", DbType:="VarChar(1024)")>
    Public Property szLongText1() As String
        Get
            Return Me._szLongText1
        End Get
        Set
            If (String.Equals(Me._szLongText1, value) = false) Then
                Me.SendPropertyChanging
                Me._szLongText1 = value
                Me.SendPropertyChanged("szLongText1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongText2", DbType:="VarChar(1024)")>
    Public Property szLongText2() As String
        Get
            Return Me._szLongText2
        End Get
        Set
            If (String.Equals(Me._szLongText2, value) = false) Then
                Me.SendPropertyChanging
                Me._szLongText2 = value
                Me.SendPropertyChanged("szLongText2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongText3", DbType:="VarChar(1024)")>
    Public Property szLongText3() As String
        Get
            Return Me._szLongText3
        End Get
        Set
            If (String.Equals(Me._szLongText3, value) = false) Then
                Me.SendPropertyChanging
                Me._szLongText3 = value
                Me.SendPropertyChanged("szLongText3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongText4", DbType:="VarChar(1024)")>
    Public Property szLongText4() As String
        Get
            Return Me._szLongText4
        End Get
        Set
            If (String.Equals(Me._szLongText4, value) = false) Then
                Me.SendPropertyChanging
                Me._szLongText4 = value
                Me.SendPropertyChanged("szLongText4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLongText5", DbType:="VarChar(1024)")>
    Public Property szLongText5() As String
        Get
            Return Me._szLongText5
        End Get
        Set
            If (String.Equals(Me._szLongText5, value) = false) Then
                Me.SendPropertyChanging
                Me._szLongText5 = value
                Me.SendPropertyChanged("szLongText5")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server's DateTime rounds the time part to steps of about 3 milliseconds, so 12:00:00.001
    ''' reads back as 12:00:00.000. A Date below the type's lower bound, such as Date.MinValue,
    ''' fails when submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dtLastSyncDate", DbType:="DateTime")>  _
    Public Property dtLastSyncDate() As System.Nullable(Of Date)
        Get
            Return Me._dtLastSyncDate
        End Get
        Set
            ' Nullable(Of Date).Equals compares ticks and treats two Nothings as equal. A value
            ' reloaded after rounding differs in ticks from one taken fresh from the clock, so
            ' assigning the current time is treated as a change.
            If (Me._dtLastSyncDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._dtLastSyncDate = value
                Me.SendPropertyChanged("dtLastSyncDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The insert and update stamps in this block carry no AutoSync or IsDbGenerated setting. LINQ
    ''' to SQL neither leaves them out of its statements nor reads back what a database default or
    ''' trigger puts in them, so the object holds only what the code assigned.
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
    
    ''' <summary>
    ''' The class never fills this stamp itself. An inserted row gets a value only if the caller
    ''' sets one, and a Nothing left here is sent as NULL in the INSERT.
    ''' </summary>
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
    
    ''' <summary>
    ''' Both user-stamp columns hold at most 50 characters, half the width of the short-text
    ''' columns, and are compared case-sensitively by their setters like every other text property.
    ''' </summary>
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
    
    ''' <summary>
    ''' With no version member in the mapping, LINQ to SQL's default UpdateCheck of Always applies
    ''' to every non-key column. An UPDATE or DELETE carries each column's original value in its
    ''' WHERE clause. If another writer changed any column, this stamp included, after the row was
    ''' loaded, SubmitChanges raises ChangeConflictException instead of overwriting.
    ''' </summary>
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
    
    ''' <summary>
    ''' SmallInt maps to Short. If calling code increments this number past 32767, Visual Basic's
    ''' default checked arithmetic throws OverflowException rather than wrapping to -32768.
    ''' </summary>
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
    
    ''' <summary>
    ''' LINQ to SQL attaches to this event when it starts tracking the object. An object nothing has
    ''' attached to, such as one just constructed, raises nothing on it.
    ''' </summary>
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' This event is raised after each actual change, with the property's name, for listeners such
    ''' as data-bound controls. Change detection at SubmitChanges rests on the copy taken at
    ''' PropertyChanging, not on this event.
    ''' </summary>
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This method takes no name because it always raises with the shared emptyChangingEventArgs.
    ''' It is Protected Overridable, so a subclass can replace it. An override that skips this base
    ''' version stops tracked objects from reporting edits, and changes made through the setters
    ''' never reach SubmitChanges.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the
        ' PropertyChanging event. It is Nothing while no handler is attached, and in that case the
        ' method returns without raising.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each setter calls this only after its field holds the new value, so a handler that reads the
    ''' property back sees the updated value, not the old one.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Checking the hidden PropertyChangedEvent delegate first means no
        ' PropertyChangedEventArgs is allocated when nothing listens, as with objects no control
        ' is bound to.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' A new arguments object is created for each raise because each one carries a
            ' different property name. PropertyChanging, by contrast, reuses its single shared
            ' instance.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

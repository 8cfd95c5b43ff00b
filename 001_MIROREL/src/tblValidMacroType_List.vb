' Maps the key, name and sequence columns of dbo.tblValidMacroType for LINQ to SQL, a narrower
' view of the table that tblValidMacroType_All maps in full, and ValidMacroType_DCDataContext
' exposes both classes. Each setter ignores an equal value. Otherwise it raises PropertyChanging,
' writes the field and raises PropertyChanged with the property name.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidMacroType")> _
Partial Public Class tblValidMacroType_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
#Region "Public Columns"

    ''' <summary>
    ''' The Storage settings below name these fields, so LINQ to SQL writes them directly when it
    ''' loads rows, and loading raises no change events.
    ''' </summary>
    Private _lMacroTypeID As Integer

    Private _szMacroTypeName As String

    Private _iSequence As System.Nullable(Of Short)

#End Region

    ''' <summary>
    ''' The full mapping uses the same key, so both classes identify a row by the same ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lMacroTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lMacroTypeID As Integer
        Get
            Return Me._lMacroTypeID
        End Get
        Set(value As Integer)
            If (Me._lMacroTypeID <> value) Then
                Me.SendPropertyChanging()
                Me._lMacroTypeID = value
                Me.SendPropertyChanged("lMacroTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szMacroTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szMacroTypeName As String
        Get
            Return Me._szMacroTypeName
        End Get
        Set(value As String)
            If (String.Equals(Me._szMacroTypeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szMacroTypeName = value
                Me.SendPropertyChanged("szMacroTypeName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_iSequence", DbType:="SmallInt")> _
    Public Property iSequence As System.Nullable(Of Short)
        Get
            Return Me._iSequence
        End Get
        Set(value As System.Nullable(Of Short))
            ' Nothing equals Nothing here, so clearing a sequence that is already empty raises no
            ' events, while Nothing against any number counts as a change.
            If (Me._iSequence.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

#Region "Events"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every instance shares this object, so each PropertyChanging event carries an empty property
    ''' name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = _
            New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

#End Region
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' This is called after each field write and creates a new args object that carries the name of
    ''' the property just written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

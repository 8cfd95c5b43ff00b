' Maps only the key and name columns of dbo.tblValidLPRType, the table that tblValidLPRType_All
' maps in full. Each setter ignores an equal value. Otherwise it raises PropertyChanging before
' writing the field and PropertyChanged after, so DataContext change tracking can keep the
' original values.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblValidLPRType")> _
Partial Public Class tblValidLPRType_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Public Columns"

    Private _lLRPTypeID As Integer

    Private _szLPRTypeName As String
    
    ''' <summary>
    ''' LINQ to SQL identifies tracked rows by this key. Because of the equality guard, assigning
    ''' the same number again raises no events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_lLRPTypeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)> _
    Public Property lLRPTypeID() As Integer
        Get
            Return Me._lLRPTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._lLRPTypeID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._lLRPTypeID = value
                Me.SendPropertyChanged("lLRPTypeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_szLPRTypeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=false)> _
    Public Property szLPRTypeName() As String
        Get
            Return Me._szLPRTypeName
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal and case-sensitive, and Nothing and an empty string count
            ' as different values.
            If (String.Equals(Me._szLPRTypeName, value) = false) Then
                Me.SendPropertyChanging
                Me._szLPRTypeName = value
                Me.SendPropertyChanged("szLPRTypeName")
            End If
        End Set
    End Property
#End Region

#Region "Events"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every instance and property shares this object, so PropertyChanging listeners always see an
    ''' empty property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = _
            New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

#End Region

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate behind the event, and it stays Nothing until a
        ' handler attaches.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

Imports System.ComponentModel
Imports System.Data.Linq.Mapping

''' <summary>
''' No code reads a column through this class, so none is mapped.
''' </summary>
<Table(Name:="dbo.tblValidMasterSettings")>
Public Class tblValidMasterSetting_All
End Class

''' <summary>
''' The setting groups. Only the key is mapped; the settings load reads the rows but no other
''' column.
''' </summary>
<Table(Name:="dbo.tblValidMasterSettings")>
Public Class tblValidMasterSetting_List
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _lMasterSettingID As Integer

    <Column(Storage:="_lMasterSettingID", DbType:="Int NOT NULL", IsPrimaryKey:=True)>
    Public Property lMasterSettingID() As Integer
        Get
            Return Me._lMasterSettingID
        End Get
        Set(value As Integer)
            If ((Me._lMasterSettingID = value) = False) Then
                Me.SendPropertyChanging()
                Me._lMasterSettingID = value
                Me.SendPropertyChanged("lMasterSettingID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If Not PropertyChangingEvent Is Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If Not PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

' Maps two lookup tables to LINQ to SQL entity classes. Each class holds a key column and a name,
' and the charge-type class also holds a sequence number. Every property setter follows one
' pattern: it compares the new value with the stored field, and only when they differ does it
' raise PropertyChanging, store the value, then raise PropertyChanged with the property's name.
' That order lets a DataContext listening for PropertyChanging record the entity's original state
' before the field is overwritten. The two classes share no state, and each keeps its own events
' and its own shared empty-name PropertyChanging argument.
Imports Microsoft.VisualBasic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Data
Imports System.ComponentModel
Imports System.Linq.Expressions

''' <summary>
''' The Table attribute binds the class to dbo.tblValidModuleChargeType, and lModuleChargeType being
''' marked IsPrimaryKey gives LINQ to SQL the identity it needs to track and update rows.
''' </summary>
<Table(Name:="dbo.tblValidModuleChargeType")> _
Public Class tblValidModuleChargeType_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Class Member Declarations"
    ''' <summary>
    ''' These fields are named in each Column attribute's Storage. LINQ to SQL reads and writes them
    ''' directly when materializing rows, bypassing the setters and their events.
    ''' </summary>
    Private _lModuleChargeType As Integer, _szModuleChargeName As String, _iSequence As Short
#End Region

    <Column(Storage:="_lModuleChargeType", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lModuleChargeType() As Integer
        Get
            Return Me._lModuleChargeType
        End Get

        Set(ByVal value As Integer)
            ' Assigning the same key again raises no events, so writing an unchanged value never
            ' marks the entity as modified.
            If ((Me._lModuleChargeType = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleChargeType = value
                Me.SendPropertyChanged("lModuleChargeType")
            End If
        End Set
    End Property

    <Column(Storage:="_szModuleChargeName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szModuleChargeName() As String
        Get
            Return Me._szModuleChargeName
        End Get

        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' Nothing to Nothing is no change, while a change of letter case counts as one. The
            ' setter itself accepts Nothing even though the column is NOT NULL, which leaves that
            ' rule to the database.
            If (String.Equals(Me._szModuleChargeName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szModuleChargeName = value
                Me.SendPropertyChanged("szModuleChargeName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt matches Short, so values range from -32768 to 32767, and the setter applies no
    ''' narrower bound.
    ''' </summary>
    <Column(Storage:="_iSequence", DbType:="SmallInt NOT NULL")> _
    Public Property iSequence() As Short
        Get
            Return Me._iSequence
        End Get

        Set(ByVal value As Short)
            If ((Me._iSequence = value) = False) Then
                Me.SendPropertyChanging()
                Me._iSequence = value
                Me.SendPropertyChanged("iSequence")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raise, which
    ''' avoids an allocation per change. Listeners therefore can't tell from it which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Called before the field is overwritten so listeners can still read the old value. It raises
    ''' only when at least one handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field is stored. Unlike the changing event, it carries the property name in
    ''' arguments built fresh on each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class

''' <summary>
''' Same shape as the charge-type class: it maps dbo.tblValidModuleBillingCycle with
''' lModuleBillingCycle as the key and a 50-character name.
''' </summary>
<Table(Name:="dbo.tblValidModuleBillingCycle")> _
Public Class tblValidModuleBillingCycle_List
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Class Member Declarations"
    Private _lModuleBillingCycle As Integer, _szBillingCycleName As String
#End Region

    <Column(Storage:="_lModuleBillingCycle", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property lModuleBillingCycle() As Integer
        Get
            Return Me._lModuleBillingCycle
        End Get

        Set(ByVal value As Integer)
            If ((Me._lModuleBillingCycle = value) = False) Then
                Me.SendPropertyChanging()
                Me._lModuleBillingCycle = value
                Me.SendPropertyChanged("lModuleBillingCycle")
            End If
        End Set
    End Property

    <Column(Storage:="_szBillingCycleName", DbType:="VarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property szBillingCycleName() As String
        Get
            Return Me._szBillingCycleName
        End Get

        Set(ByVal value As String)
            ' As with the charge name, the comparison is case-sensitive and treats Nothing as a
            ' value, so only a real difference raises the two events.
            If (String.Equals(Me._szBillingCycleName, value) = False) Then
                Me.SendPropertyChanging()
                Me._szBillingCycleName = value
                Me.SendPropertyChanged("szBillingCycleName")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This is a separate shared instance from the charge-type class's, since the two classes share
    ''' nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class

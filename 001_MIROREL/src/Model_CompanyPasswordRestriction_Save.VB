Imports System
Imports System.Runtime.Serialization
Imports Common.Enums_SoltaZo

''' <summary>
''' This object holds the information updated for a company password restriction.
''' </summary>
''' <remarks></remarks>
Public Class Model_CompanyPasswordRestriction_Save

#Region "Fields"

    Private intPasswordOptionID As Integer

    Private intValue As Integer

    Private intEditMode As EditMode

#End Region

#Region "Properties"

    <DataMember()> _
    Public Property PasswordOptionID() As Integer
        Get
            Return Me.intPasswordOptionID
        End Get
        Set(ByVal value As Integer)
            Me.intPasswordOptionID = value
        End Set
    End Property

    <DataMember()> _
    Public Property Value() As Integer
        Get
            Return Me.intValue
        End Get
        Set(ByVal value As Integer)
            Me.intValue = value
        End Set
    End Property

    <DataMember()> _
    Public Property EditMode() As EditMode
        Get
            Return Me.intEditMode
        End Get
        Set(ByVal value As EditMode)
            Me.intEditMode = value
        End Set
    End Property

#End Region

End Class

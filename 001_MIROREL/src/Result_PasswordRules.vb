Imports System.Runtime.Serialization

''' <summary>
''' Carries a status plus the password rules in two forms, a single string and a collection of rule
''' rows, along with a duration. Every property passes straight through to its private field with no
''' checks.
''' </summary>
Public Class Result_PasswordRules

#Region "Fields"
    Private intStatusCode As Integer
    Private strStatusMessage As String
    Private strRules As String
    ''' <summary>
    ''' No instance is created here, so Col_Rules is Nothing until a caller assigns it.
    ''' </summary>
    Private objCol_Rules As Collections.ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All)
    ''' <summary>
    ''' Defaults to 0 when never set.
    ''' </summary>
    Private intDuration As Integer
#End Region

#Region "Properties"

    ''' <summary>
    ''' The DataMember attribute on each property marks it for data-contract serialization, so
    ''' renaming a property changes the serialized member name.
    ''' </summary>
    <DataMember()>
    Public Property StatusCode As Integer
        Get
            Return intStatusCode
        End Get
        Set(ByVal value As Integer)
            intStatusCode = value
        End Set
    End Property

    <DataMember()>
    Public Property StatusMessage As String
        Get
            Return strStatusMessage
        End Get
        Set(ByVal value As String)
            strStatusMessage = value
        End Set
    End Property

    <DataMember()>
    Public Property Rules() As String
        Get
            Return strRules
        End Get
        Set(ByVal value As String)
            strRules = value
        End Set
    End Property

    <DataMember>
    Public Property Col_Rules As Collections.ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All)
        Get
            Return objCol_Rules
        End Get
        Set(ByVal value As Collections.ObjectModel.ObservableCollection(Of ViewPasswordRestriction_All))
            objCol_Rules = value
        End Set
    End Property

    <DataMember>
    Public Property Duration as integer
        Get
            Return intDuration
        End Get
        Set(ByVal value As integer)
            intDuration = value
        End Set
    End Property

#End Region

End Class

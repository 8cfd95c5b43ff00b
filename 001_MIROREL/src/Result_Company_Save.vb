' Reports a company save as a status code and message, plus the IDs for the company, the person
' and the person's phone number.
Imports System
Imports HL = HelperLibrary

Public Class Result_Company_Save

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String
    ''' <summary>
    ''' All three IDs are Integers that default to 0. From this class alone, a consumer cannot tell
    ''' an ID left unset from one set to 0, so the status code has to be checked alongside them.
    ''' </summary>
    Private intCompanyID As Integer
    Private intPersonID As Integer
    Private intPersonPhoneNumberID As Integer

#End Region

#Region "Class Properties"

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StatusCode() As Integer
        Get
            Return intStatusCode
        End Get
        Set(ByVal value As Integer)
            intStatusCode = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StatusMessage() As String
        Get
            Return strStatusMessage
        End Get
        Set(ByVal value As String)
            strStatusMessage = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CompanyID() As Integer
        Get
            Return intCompanyID
        End Get
        Set(ByVal value As Integer)
            intCompanyID = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PersonID() As Integer
        Get
            Return intPersonID
        End Get
        Set(ByVal value As Integer)
            intPersonID = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property PersonPhoneNumberID() As Integer
        Get
            Return intPersonPhoneNumberID
        End Get
        Set(ByVal value As Integer)
            intPersonPhoneNumberID = value
        End Set
    End Property

#End Region

#Region "Class Methods"

#End Region

End Class

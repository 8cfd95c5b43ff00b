' Reports the outcome of saving company maintenance options as a status code and message only. A
' fresh instance reads 0 and Nothing until the producer fills them.
Imports System
Imports HL = HelperLibrary

Public Class Result_CompanyMaintenanceOptions_Save

#Region "Class Level Variables"

    Private intStatusCode As Integer
    Private strStatusMessage As String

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

#End Region

#Region "Class Methods"

#End Region

End Class

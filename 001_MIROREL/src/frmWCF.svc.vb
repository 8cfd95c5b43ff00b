Imports System.ServiceModel
Imports System.Runtime.Serialization


' ------------------------------------------------------------------------------------
' ------------------------- Inquiry - Data Contracts and Services Below
' ------------------------------------------------------------------------------------

' ------ Record Events

<DataContract()> _
Friend Class Request_RecordEventsLogin

    ''' <summary>
    ''' The person logging inm
    ''' </summary>
    ''' <remarks>Used for Audit Records on the SQL - and entry on the BRASANO Logins</remarks>
    <DataMember()> _
    Public Property LoginID() As String

    ''' <summary>
    ''' The LorvoVik Company ID.
    ''' </summary>
    <DataMember()> _
    Public Property CompanyID() As Integer

    ''' <summary>
    ''' The LorvoVik Company Location ID
    ''' </summary>
    <DataMember()> _
    Public Property CompanyLocationID() As Integer

    ''' <summary>
    ''' The Users ID for the Login
    ''' </summary>
    <DataMember()> _
    Public Property UsersID() As Integer

    ''' <summary>
    ''' The Brivano Version (probably NA BRASANO)
    ''' </summary>
    <DataMember()> _
    Public Property BrivanoVersion() As String

    ''' <summary>
    ''' The Device Name - probably NA - BRASANO
    ''' </summary>
    <DataMember()> _
    Public Property DeviceName() As String

    ''' <summary>
    ''' The Device Port - probably NA - BRASANO
    ''' </summary>
    <DataMember()> _
    Public Property RemotePort() As String

    ''' <summary>
    ''' The Platform ID - somehow - probably NA - values come from a table
    ''' </summary>
    <DataMember()> _
    Public Property PlatformID() As Integer

End Class

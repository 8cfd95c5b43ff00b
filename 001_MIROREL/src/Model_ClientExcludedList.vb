Imports System.Runtime.Serialization

''' <summary>
''' Serializable row pairing a company's ID and name with whether it is excluded.
''' </summary>
<DataContract()> _
Public Class Model_ClientExcludedList
    <DataMember()> _
    Public Property CompanyID() As Integer
    <DataMember()> _
    Public Property CompanyName() As String
    <DataMember()> _
    Public Property Excluded() As Boolean

End Class

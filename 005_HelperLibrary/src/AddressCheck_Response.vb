' Holds the outcome of an address check: a numeric status, a message and error text, and the
' address parts, including county.
Imports Common.Enums_SoltaZo

Public Class AddressCheck_Response
    Public intStatusCode As Int32
    Public strStatusMessage As String
    Public strStatusError As String
    Public strAddress1 As String
    Public strAddress2 As String
    Public strCity As String
    Public strStateName As String
    Public strStateCode As String
    Public strZipCode As String
    Public strCounty As String
End Class

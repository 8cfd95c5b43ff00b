''' <summary>
''' Stands in for AddressCheck of ADDRESSOBJECTLib, the COM address-check and zip-code library,
''' which can't be had here. Its only address data is the zip file ZipCodeData reads, so an
''' address is checked by its zip code.
''' </summary>
Public Class AddressCheck
    Private mstrLicense As String
    Private mcolZips As Dictionary(Of String, String())

    Public Property Address As String
    Public Property Address2 As String
    Public Property City As String
    Public Property State As String
    Public Property Zip As String

    ''' <summary>
    ''' The licence string is kept; the stand-in has no licence list to check it against.
    ''' </summary>
    Public Sub SetLicenseString(ByVal pstrLicense As String)
        mstrLicense = pstrLicense
    End Sub

    Public Sub Initialize(ByVal pstrDataPath As String, ByVal pstrIndexPath As String, ByVal pstrTempPath As String)
        mcolZips = ZipCodeData.fn_LoadZips(pstrDataPath)
    End Sub

    ''' <summary>
    ''' True when the first five characters of Zip are on file; City, State and Zip then take the
    ''' file's values. Address and Address2 are left as given.
    ''' </summary>
    Public Function VerifyAddress() As Boolean
        Dim strRow As String() = Nothing
        If Zip Is Nothing OrElse Not mcolZips.TryGetValue(Left(Zip.Trim, 5), strRow) Then Return False
        Zip = strRow(0)
        City = strRow(1)
        State = strRow(2)
        Return True
    End Function
End Class

''' <summary>
''' Wraps two ADDRESSOBJECTLib components: an address verifier and a zip-code database. Each
''' instance creates at most one of them, chosen by the enum passed to the constructor.
''' fn_HA_AddressCheck needs the addresscheck instance, and the zip-code methods need the zipcode
''' instance. The zip-based distance overloads look up coordinates on the shared mobjZCL and pass
''' them as strings to the four-string overload. That overload does the spherical math. Every
''' distance result is rounded to two decimals through Format "N2" before it is returned as a
''' Double.
''' </summary>
Public Class Helper_Address
    Private mstrConnectionString As String
    Private mobjZCL As ADDRESSOBJECTLib.ZipCodeData
    Private mobjAddressCheck As ADDRESSOBJECTLib.AddressCheck

    'The first constructor is only used for the Lookup data stordStaus
    Public Sub New(ByVal pstrConnectionString As String)
        ' Only the connection string is kept here, and neither component is created.
        mstrConnectionString = pstrConnectionString
    End Sub

    Public Sub New(ByVal pstrConnectionString As String, ByVal pstrMelissaKey As String, ByVal pintAddress As Common.Enums_SoltaZo.enumAddress)
        mstrConnectionString = pstrConnectionString

        ' At most one component is created per instance, and any other enum value creates neither.
        ' The license key is applied before Initialize, and the same MelissaData setting is passed
        ' for all three Initialize arguments.
        If pintAddress = Common.Enums_SoltaZo.enumAddress.zipcode Then
            mobjZCL = New ADDRESSOBJECTLib.ZipCodeData
            mobjZCL.SetLicenseString(pstrMelissaKey)
            mobjZCL.Initialize(My.Settings.MelissaData, My.Settings.MelissaData, My.Settings.MelissaData)
        ElseIf pintAddress = Common.Enums_SoltaZo.enumAddress.addresscheck Then
            mobjAddressCheck = New ADDRESSOBJECTLib.AddressCheck
            mobjAddressCheck.SetLicenseString(pstrMelissaKey)
            mobjAddressCheck.Initialize(My.Settings.MelissaData, My.Settings.MelissaData, My.Settings.MelissaData)
        End If
    End Sub

    ''' <summary>
    ''' Needs the addresscheck constructor. StatusCode 1 when the address is found, with the
    ''' corrected address; otherwise 0 and a message.
    ''' </summary>
    Public Function fn_HA_AddressCheck(ByVal pobjRequest As Request_AddressCheck) As Result_AddressCheck
        Dim objResult As New Result_AddressCheck
        ' The component instance is reused between calls. Every request field it uses is
        ' overwritten first, and StateID is never read.
        With mobjAddressCheck
            .Address = pobjRequest.Address1
            .Address2 = pobjRequest.Address2
            .City = pobjRequest.City
            .State = pobjRequest.StateCode
            .Zip = pobjRequest.ZipCode
            ' On failure only the status and message are set, and the address fields stay Nothing.
            If .VerifyAddress() Then
                objResult.StatusCode = 1
                objResult.StatusMessage = "Success"
                objResult.Address1 = .Address
                objResult.Address2 = .Address2
                objResult.City = .City
                objResult.StateCode = .State
                objResult.ZipCode = .Zip
            Else
                objResult.StatusCode = 0
                objResult.StatusMessage = "Address not found."
            End If
        End With
        Return objResult
    End Function

    'Use this function to calculate the diatance between two Lat Long points
    Public Function fn_HA_ComputeDistance(ByVal pstrLat1 As String, ByVal pstrLong1 As String, ByVal pstrLat2 As String, ByVal pstrLong2 As String) As Double
        Dim decDist As Decimal = 0
        Try
            ' The null test is kept separate because Or evaluates every operand; folding it into
            ' the next If would call Trim on Nothing.
            If pstrLat1 Is Nothing Or pstrLong1 Is Nothing Or pstrLat2 Is Nothing Or pstrLong2 Is Nothing Then
                Return 0
            End If

            If pstrLat1.Trim.Length = 0 Or pstrLong1.Trim.Length = 0 Or pstrLat2.Trim.Length = 0 Or pstrLong2.Trim.Length = 0 Then
                Return 0
            End If

            ' A non-numeric value becomes 0 degrees rather than an error, so "abc" as a latitude
            ' is treated as the equator.
            Dim dblLat1 As Double = CType(If(IsNumeric(pstrLat1), pstrLat1, 0), Double)
            Dim dblLon1 As Double = CType(If(IsNumeric(pstrLong1), pstrLong1, 0), Double)
            Dim dblLat2 As Double = CType(If(IsNumeric(pstrLat2), pstrLat2, 0), Double)
            Dim dblLon2 As Double = CType(If(IsNumeric(pstrLong2), pstrLong2, 0), Double)

            Dim dblTheta As Double = dblLon1 - dblLon2
            ' Spherical law of cosines: the cosine of the central angle is sin(lat1)·sin(lat2) +
            ' cos(lat1)·cos(lat2)·cos(Δlon).
            decDist = Math.Sin(Degree2Radian(dblLat1)) * Math.Sin(Degree2Radian(dblLat2)) + Math.Cos(Degree2Radian(dblLat1)) * Math.Cos(Degree2Radian(dblLat2)) * Math.Cos(Degree2Radian(dblTheta))
            ' For identical points, rounding can push the cosine just over 1. Acos then returns
            ' NaN, storing that in the Decimal throws, and the catch yields 0.
            decDist = Math.Acos(decDist)
            decDist = Radian2Degree(decDist)
            ' One arc-minute is one nautical mile, so degrees × 60 gives nautical miles, and ×
            ' 1.1515 gives statute miles. For example, two points 1 degree apart on the equator
            ' give 60 × 1.1515 = 69.09.
            decDist = decDist * 60 * 1.1515
        Catch ex As Exception
            decDist = 0
        End Try

        Return Format(decDist, "N2")
    End Function

    Public Function fn_HA_ComputeDistance(ByVal pstrZipCode As String, ByVal pstrLat As String, ByVal pstrLong As String) As Double
        Dim decDist As Decimal = 0
        Try

            If pstrZipCode Is Nothing Or pstrLat Is Nothing Or pstrLat Is Nothing Then
                Return 0
            End If

            If pstrZipCode.Trim.Length = 0 Or pstrLat.Trim.Length = 0 Or pstrLat.Trim.Length = 0 Then
                Return 0
            End If
            ' Zip codes shorter than five characters return 0. Longer ones, such as "12345-6789",
            ' are cut to their first five characters.
            If pstrZipCode.Length >= 5 Then
                pstrZipCode = pstrZipCode.Substring(0, 5)
                Dim dblLat As Double
                If IsNumeric(pstrLat) = True Then
                    dblLat = CType(pstrLat, Double)
                Else
                    dblLat = 0
                End If

                Dim dblLong As Double
                If IsNumeric(pstrLong) = True Then
                    dblLong = CType(pstrLong, Double)
                Else
                    dblLong = 0
                End If

                ' A latitude or longitude of exactly 0 counts as missing, so the method returns 0.
                If IsNumeric(pstrZipCode) = True AndAlso dblLat <> 0 AndAlso dblLong <> 0 Then
                    mobjZCL.FindZip(pstrZipCode, 0)
                    Dim dblLat2 As Double = CType(mobjZCL.Latitude, Double)
                    Dim dblLong2 As Double = CType(mobjZCL.Longitude, Double)

                    ' The zip's coordinates and the given point go back into string form for the
                    ' four-string overload. That overload's already rounded result is rounded
                    ' again below.
                    decDist = fn_HA_ComputeDistance(CType(dblLat2, String),
                                          CType(dblLong2, String),
                                          CType(dblLat, String),
                                          CType(dblLong, String))
                End If
            End If
        Catch ex As Exception
            decDist = 0
        End Try
        Return Format(decDist, "N2")

    End Function
    'Returns the distance between two Zip codes
    Public Function fn_HA_ComputeDistance(ByVal pstrZipCod1 As String, ByVal pstrZipCod2 As String) As Double
        ' The starting value of 99999 is what comes back when a zip is shorter than five
        ' characters, is non-numeric, or is not found. Only null or blank input returns 0.
        Dim decDist As Decimal = 99999

        Try

            If pstrZipCod1 Is Nothing Or pstrZipCod2 Is Nothing Then
                Return 0
            End If

            If pstrZipCod1.Trim.Length = 0 Or pstrZipCod2.Trim.Length = 0 Then
                Return 0
            End If
            If pstrZipCod1.Length >= 5 AndAlso pstrZipCod2.Length >= 5 Then
                pstrZipCod1 = pstrZipCod1.Substring(0, 5)
                pstrZipCod2 = pstrZipCod2.Substring(0, 5)
                If IsNumeric(pstrZipCod1) = True AndAlso IsNumeric(pstrZipCod2) = True Then
                    Dim intRslt1, intRslt2 As Integer
                    intRslt1 = 0
                    intRslt2 = 0

                    Dim strLat1 As String = "0"
                    Dim strLong1 As String = "0"
                    Dim strLat2 As String = "0"
                    Dim strLong2 As String = "0"
                    ' Any lookup exception is swallowed here. The results then stay 0, so the
                    ' distance stays 99999.
                    Try
                        'Get LAt/Long for the first Zip code
                        intRslt1 = mobjZCL.FindZip(pstrZipCod1, 0)
                        strLat1 = CType(mobjZCL.Latitude, String)
                        strLong1 = CType(mobjZCL.Longitude, String)

                        intRslt2 = mobjZCL.FindZip(pstrZipCod2, 0)
                        strLat2 = CType(mobjZCL.Latitude, String)
                        strLong2 = CType(mobjZCL.Longitude, String)
                    Catch ex As Exception

                    End Try


                    ' A nonzero FindZip result is taken as found, and both zips must be found.
                    If intRslt1 <> 0 AndAlso intRslt2 <> 0 Then
                        decDist = CType(fn_HA_ComputeDistance(strLat1, strLong1, strLat2, strLong2), Decimal)
                    End If
                End If
            End If

        Catch ex As Exception
            Return 0
        End Try

        Return Format(decDist, "N2")
    End Function

    Public Function fn_HA_StateLookUp(ByVal Zipcode As String) As Int32
        Try
            ' A null Zipcode throws here, and the catch turns that into 0.
            If Zipcode.Length >= 5 Then
                Zipcode = Zipcode.Substring(0, 5)
                If IsNumeric(Zipcode) Then
                    Dim intResponse As Integer = 0
                    intResponse = mobjZCL.FindZip(Zipcode, 0)

                    ' Any nonzero FindZip result counts as True.
                    If intResponse Then
                        Dim lngStateID As Common.Enums_SoltaZo.State

                        Dim strState As String

                        strState = mobjZCL.State
                        ' The component's state text must match a State member name exactly, or
                        ' Parse throws and 0 is returned. On a match, the member's integer value
                        ' is returned.
                        lngStateID = CInt([Enum].Parse(GetType(Common.Enums_SoltaZo.State), strState))
                        Return lngStateID
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        ' 0 stands for every failure: a short, non-numeric or unknown zip, or an unmatched state.
        Return 0
    End Function


    ''' <summary>
    ''' For example, 180 degrees gives π radians.
    ''' </summary>
    Private Function Degree2Radian(ByVal Deg As Double) As Double
        Return (Deg * Math.PI) / 180
    End Function
    Private Function Radian2Degree(ByVal Rad As Double) As Double
        Return (Rad / Math.PI) * 180
    End Function
End Class

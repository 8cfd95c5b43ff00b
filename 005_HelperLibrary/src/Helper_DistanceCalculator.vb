Public Class Helper_DistanceCalculator
    Private Const EARTH_RADIUS_KILOMETERS As Double = 6371 'approx radius of earth

    Public Shared Function CalculateDistanceInMiles(ByVal pLatitude1 As Double, ByVal pLongitude1 As Double,
                                              ByVal pLatitude2 As Double, ByVal pLongitude2 As Double) As Double

        'calculate distance bewteen two geo points in miles
        Dim lngRadiateBetweenPoints As Double
        Dim lngTemp2 As Double
        Dim lngTemp1 As Double
        Dim lngDistanceMiles As Double

        lngRadiateBetweenPoints = ToRad(pLatitude2 - pLatitude1)
        Dim radLong As Double = ToRad(pLongitude2 - pLongitude1)

        ' This is the haversine term, which lies in the range 0 to 1 for valid coordinates.
        lngTemp2 = Math.Pow(Math.Sin(lngRadiateBetweenPoints / 2), 2) + Math.Cos(ToRad(pLatitude1)) * Math.Cos(ToRad(pLatitude2)) * Math.Pow(Math.Sin(radLong / 2), 2)
        ' The central angle in radians.
        lngTemp1 = 2 * Math.Atan2(Math.Sqrt(lngTemp2), Math.Sqrt(1 - lngTemp2))

        ' For example, an angle of 0.01 rad gives 63.71 km, and multiplying by 0.62137 miles per
        ' km gives about 39.59 miles.
        lngDistanceMiles = EARTH_RADIUS_KILOMETERS * lngTemp1
        lngDistanceMiles = lngDistanceMiles * 0.62137

        Return lngDistanceMiles

    End Function

    Private Shared Function ToRad(ByVal input As Double) As Double
        Return input * (Math.PI / 180)
    End Function

End Class

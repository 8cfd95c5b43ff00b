''' <summary>
''' Computes the haversine great-circle distance between two points given in degrees, on a sphere of
''' radius 6371 km, and converts it to miles. ToRad handles the degree conversion. Unlike
''' Helper_Address, there is no string parsing and no rounding.
''' </summary>
Public Class Helper_DistanceCalculator
    Private Const EARTH_RADIUS_KILOMETERS As Double = 6371 'approx radius of earth

    Public Shared Function CalculateDistanceInMiles(ByVal pLatitude1 As Double, ByVal pLongitude1 As Double,
                                              ByVal pLatitude2 As Double, ByVal pLongitude2 As Double) As Double

        'calculate distance bewteen two geo points in miles
        Dim dblDeltaLatitude As Double
        Dim dblHaversine As Double
        Dim dblCentralAngle As Double
        Dim dblDistanceMiles As Double

        dblDeltaLatitude = ToRad(pLatitude2 - pLatitude1)
        Dim dblDeltaLongitude As Double = ToRad(pLongitude2 - pLongitude1)

        dblHaversine = Math.Pow(Math.Sin(dblDeltaLatitude / 2), 2) + Math.Cos(ToRad(pLatitude1)) * Math.Cos(ToRad(pLatitude2)) * Math.Pow(Math.Sin(dblDeltaLongitude / 2), 2)
        ' Atan2 turns the haversine value into the central angle in radians.
        dblCentralAngle = 2 * Math.Atan2(Math.Sqrt(dblHaversine), Math.Sqrt(1 - dblHaversine))

        dblDistanceMiles = EARTH_RADIUS_KILOMETERS * dblCentralAngle
        ' 0.62137 miles per kilometre. For example, one degree of latitude gives 0.017453 × 6371 ≈
        ' 111.19 km ≈ 69.09 miles.
        dblDistanceMiles = dblDistanceMiles * 0.62137

        Return dblDistanceMiles

    End Function

    Private Shared Function ToRad(ByVal input As Double) As Double
        Return input * (Math.PI / 180)
    End Function

End Class

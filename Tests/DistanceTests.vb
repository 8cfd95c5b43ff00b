Imports Xunit

Public Class DistanceTests

    <Fact>
    Public Sub MilesBetweenTwoCities()
        ' Los Angeles to New York is about 2,445 miles along the great circle.
        Dim dblMiles = HelperLibrary.Helper_DistanceCalculator.CalculateDistanceInMiles(34.0522, -118.2437, 40.7128, -74.006)
        Assert.InRange(dblMiles, 2430.0, 2460.0)
    End Sub

End Class

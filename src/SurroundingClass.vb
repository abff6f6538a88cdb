' Computes the great-circle distance between two latitude/longitude points with the haversine
' formula. A Double extension converts degrees to radians. LatLng carries coordinates in degrees,
' and HaversineDistance returns miles or kilometers.
Imports System.Runtime.CompilerServices

Module NumericExtensions
    <Extension()>
    Public Function ToRadians(val As Double) As Double
        ' For example, 180 degrees becomes π and 90 becomes π/2.
        Return (Math.PI / 180) * val
    End Function
End Module

Public Class LatLng
    Public Sub New()
    End Sub

    Public Sub New(lat As Double, lng As Double)
        Latitude = lat
        Longitude = lng
    End Sub

    Public Property Latitude As Double
    Public Property Longitude As Double

End Class

    Class SurroundingClass
        Public Enum DistanceUnit As Integer
            Miles
            Kilometers
        End Enum

        Public Function HaversineDistance(pos1 As LatLng, pos2 As LatLng, unit As DistanceUnit) As Double
            ' Earth radius in the chosen unit; any value other than Miles gives kilometers.
            Dim R As Double = If(unit = DistanceUnit.Miles, 3960, 6371)
            Dim lat As Object = (pos2.Latitude - pos1.Latitude).ToRadians()
            Dim lng As Object = (pos2.Longitude - pos1.Longitude).ToRadians()
            Dim a As Object = Math.Sin(lat / 2) * Math.Sin(lat / 2) +
                              Math.Cos(pos1.Latitude.ToRadians()) * Math.Cos(pos2.Latitude.ToRadians()) * Math.Sin(lng / 2) * Math.Sin(lng / 2)
            ' Clamping to 1 keeps Asin in its domain when rounding pushes the root slightly above
            ' 1; for example, points one degree of latitude apart on one meridian give h ≈
            ' 0.017453, about 111.2 km.
            Dim h As Object = 2 * Math.Asin(Math.Min(1, Math.Sqrt(a)))
            Return R * h
        End Function
    End Class

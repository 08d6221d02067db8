' Stands in for the FSUIPC client library and the simulator behind it: positions on a spherical earth (one nautical mile per minute of arc).
Namespace FSUIPC

    Public Structure FsLatitude
        Public ReadOnly Property DecimalDegrees As Double

        Public Sub New(decimalDegrees As Double)
            Me.DecimalDegrees = decimalDegrees
        End Sub
        ' The 64-bit value at &H560: 10001750*65536*65536 units per 90 degrees.
        Public Sub New(fsUnits As Long)
            DecimalDegrees = fsUnits * 90.0 / (10001750.0 * 65536.0 * 65536.0)
        End Sub
    End Structure

    Public Structure FsLongitude
        Public ReadOnly Property DecimalDegrees As Double

        Public Sub New(decimalDegrees As Double)
            Me.DecimalDegrees = decimalDegrees
        End Sub
        ' The 64-bit value at &H568: 2^64 units per 360 degrees.
        Public Sub New(fsUnits As Long)
            DecimalDegrees = fsUnits * 360.0 / 18446744073709551616.0
        End Sub
    End Structure

    Public Structure FsLatLonPoint
        Private Const MetresPerNM As Double = 1852.0
        Private Const Radius As Double = MetresPerNM * 10800.0 / Math.PI
        Public ReadOnly Property Latitude As FsLatitude
        Public ReadOnly Property Longitude As FsLongitude

        Public Sub New(latitude As FsLatitude, longitude As FsLongitude)
            Me.Latitude = latitude
            Me.Longitude = longitude
        End Sub

        Private Shared Function Rad(d As Double) As Double
            Return d * Math.PI / 180.0
        End Function

        ' Great-circle distance (haversine).
        Public Function DistanceFromInMetres(point As FsLatLonPoint) As Double
            Dim p1 = Rad(Latitude.DecimalDegrees), p2 = Rad(point.Latitude.DecimalDegrees)
            Dim dl = Rad(point.Longitude.DecimalDegrees - Longitude.DecimalDegrees)
            Dim h = Math.Sin((p2 - p1) / 2) ^ 2 + Math.Cos(p1) * Math.Cos(p2) * Math.Sin(dl / 2) ^ 2
            Return 2 * Radius * Math.Asin(Math.Min(1.0, Math.Sqrt(h)))
        End Function

        Public Function DistanceFromInNauticalMiles(point As FsLatLonPoint) As Double
            Return DistanceFromInMetres(point) / MetresPerNM
        End Function

        ' Initial true bearing from this point to the other, 0 to 360 degrees.
        Public Function BearingTo(point As FsLatLonPoint) As Double
            Dim p1 = Rad(Latitude.DecimalDegrees), p2 = Rad(point.Latitude.DecimalDegrees)
            Dim dl = Rad(point.Longitude.DecimalDegrees - Longitude.DecimalDegrees)
            Dim b = Math.Atan2(Math.Sin(dl) * Math.Cos(p2), Math.Cos(p1) * Math.Sin(p2) - Math.Sin(p1) * Math.Cos(p2) * Math.Cos(dl)) * 180.0 / Math.PI
            Return (b + 360.0) Mod 360.0
        End Function

        ' The point reached going the given distance along a great circle starting on the given true bearing.
        Private Function OffsetByMetres(bearing As Double, metres As Double) As FsLatLonPoint
            Dim p1 = Rad(Latitude.DecimalDegrees), t = Rad(bearing), d = metres / Radius
            Dim p2 = Math.Asin(Math.Sin(p1) * Math.Cos(d) + Math.Cos(p1) * Math.Sin(d) * Math.Cos(t))
            Dim l2 = Longitude.DecimalDegrees + Math.Atan2(Math.Sin(t) * Math.Sin(d) * Math.Cos(p1), Math.Cos(d) - Math.Sin(p1) * Math.Sin(p2)) * 180.0 / Math.PI
            l2 = ((l2 + 540.0) Mod 360.0) - 180.0
            Return New FsLatLonPoint(New FsLatitude(p2 * 180.0 / Math.PI), New FsLongitude(l2))
        End Function

        Public Function OffsetByFeet(bearing As Double, distanceFeet As Double) As FsLatLonPoint
            Return OffsetByMetres(bearing, distanceFeet * 0.3048)
        End Function

        Public Function OffsetByNauticalMiles(bearing As Double, distanceNM As Double) As FsLatLonPoint
            Return OffsetByMetres(bearing, distanceNM * MetresPerNM)
        End Function
    End Structure

End Namespace

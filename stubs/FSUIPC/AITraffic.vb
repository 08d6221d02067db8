' Stands in for the FSUIPC client library and the simulator behind it: the simulator's AI traffic as seen from the user aircraft.
Namespace FSUIPC

    Public Enum AITrafficStatus
        Refresh
    End Enum

    Public Class AIPlaneInfo
        Friend ReadOnly ID As Integer
        Friend ReadOnly Position As FsLatLonPoint
        Public ReadOnly Property ATCIdentifier As String
        Public ReadOnly Property AltitudeFeet As Double
        Public ReadOnly Property HeadingDegrees As Double
        Public ReadOnly Property VirticalSpeedFeet As Double
        Public ReadOnly Property DepartureICAO As String = ""
        Public ReadOnly Property DestinationICAO As String = ""
        Public ReadOnly Property RunwayAssigned As String = ""
        ' From the user aircraft, as of the last RefreshAITrafficInformation.
        Public ReadOnly Property DistanceNM As Double
        Public ReadOnly Property BearingTo As Double

        Friend Sub New(id As Integer, atcIdentifier As String, position As FsLatLonPoint, altitudeFeet As Double, headingDegrees As Double, verticalSpeed As Double)
            Me.ID = id : Me.ATCIdentifier = atcIdentifier : Me.Position = position
            Me.AltitudeFeet = altitudeFeet : Me.HeadingDegrees = headingDegrees : VirticalSpeedFeet = verticalSpeed
        End Sub

        Friend Sub New(plane As AIPlaneInfo, user As FsLatLonPoint)
            Me.New(plane.ID, plane.ATCIdentifier, plane.Position, plane.AltitudeFeet, plane.HeadingDegrees, plane.VirticalSpeedFeet)
            DistanceNM = user.DistanceFromInNauticalMiles(Position)
            BearingTo = user.BearingTo(Position)
        End Sub
    End Class

    Public Class AITrafficServices
        Private ReadOnly _targets As New List(Of AIPlaneInfo)
        Public ReadOnly Property GroundTraffic As New List(Of AIPlaneInfo)
        Public ReadOnly Property AirbourneTraffic As New List(Of AIPlaneInfo)

        Friend Sub New()
        End Sub

        ' Queues a target; SendTCASTargets hands the queue to the simulator.
        Public Sub AddTCASTarget(id As Integer, atcIdentifier As String, status As AITrafficStatus, latitude As FsLatitude, longitude As FsLongitude, altitudeFeet As Double, headingDegrees As Double, groundSpeedKnots As Short, verticalSpeed As Short, extra As Integer)
            _targets.Add(New AIPlaneInfo(id, atcIdentifier, New FsLatLonPoint(latitude, longitude), altitudeFeet, headingDegrees, verticalSpeed))
        End Sub

        ' The simulator keeps each target, by id, as airborne traffic.
        Public Sub SendTCASTargets()
            SyncLock Gate
                For Each t In _targets : Airborne(t.ID) = t : Next
            End SyncLock
            _targets.Clear()
        End Sub

        ' Reads the simulator's traffic; distance and bearing are from the user aircraft at &H560/&H568.
        Public Sub RefreshAITrafficInformation(ground As Boolean, airborne As Boolean)
            GroundTraffic.Clear()
            AirbourneTraffic.Clear()
            If Not airborne Then Return
            SyncLock Gate
                Dim user = UserPosition()
                AirbourneTraffic.AddRange(Simulator.Airborne.Values.Select(Function(p) New AIPlaneInfo(p, user)))
            End SyncLock
        End Sub

        ' Keeps, in the chosen lists, the traffic inside every limit given (Nothing: no limit).
        Public Sub ApplyFilter(ground As Boolean, airborne As Boolean, fromBearing As Double?, toBearing As Double?, minAltitudeFeet As Double?, maxAltitudeFeet As Double?, withinNM As Double?)
            Dim outside As Predicate(Of AIPlaneInfo) = Function(p) _
                (fromBearing.HasValue AndAlso toBearing.HasValue AndAlso (p.BearingTo - fromBearing.Value + 360) Mod 360 > (toBearing.Value - fromBearing.Value + 360) Mod 360) OrElse
                (minAltitudeFeet.HasValue AndAlso p.AltitudeFeet < minAltitudeFeet.Value) OrElse
                (maxAltitudeFeet.HasValue AndAlso p.AltitudeFeet > maxAltitudeFeet.Value) OrElse
                (withinNM.HasValue AndAlso p.DistanceNM > withinNM.Value)
            If ground Then GroundTraffic.RemoveAll(outside)
            If airborne Then AirbourneTraffic.RemoveAll(outside)
        End Sub
    End Class

End Namespace

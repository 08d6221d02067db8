' Stands in for the FSUIPC client library and the simulator behind it: the connection, its errors and the simulator's memory and traffic.
Namespace FSUIPC

    Public Enum FSUIPCError
        FSUIPC_ERR_OPEN
        FSUIPC_ERR_NOTOPEN
        FSUIPC_ERR_SENDMSG
    End Enum

    Public Class FSUIPCException
        Inherits Exception
        Public ReadOnly Property FSUIPCErrorCode As FSUIPCError

        Friend Sub New(code As FSUIPCError, message As String)
            MyBase.New(message)
            FSUIPCErrorCode = code
        End Sub
    End Class

    ' The simulator: 64 KiB of offset memory and the airborne traffic it has been sent.
    Friend Module Simulator
        Friend ReadOnly Memory(&HFFFF) As Byte
        Friend ReadOnly Airborne As New Dictionary(Of Integer, AIPlaneInfo)
        Friend ReadOnly Gate As New Object
        ' The clock (0x238-0x242) runs with the PC's until the program sets it, then keeps what was written.
        Friend ClockRuns As Boolean = True

        Friend Sub Tick()
            If Not ClockRuns Then Return
            Dim now = Date.Now, utc = now.ToUniversalTime()
            Memory(&H238) = now.Hour : Memory(&H239) = now.Minute : Memory(&H23A) = now.Second
            Memory(&H23B) = utc.Hour : Memory(&H23C) = utc.Minute : Memory(&H23D) = utc.Day
            BitConverter.GetBytes(CShort(now.DayOfYear)).CopyTo(Memory, &H23E)
            BitConverter.GetBytes(CShort(now.Year)).CopyTo(Memory, &H240)
            Memory(&H242) = utc.Month
        End Sub

        Friend Function UserPosition() As FsLatLonPoint
            Return New FsLatLonPoint(New FsLatitude(BitConverter.ToInt64(Memory, &H560)), New FsLongitude(BitConverter.ToInt64(Memory, &H568)))
        End Function
    End Module

    Friend Interface IOffset
        ReadOnly Property Connected As Boolean
        Sub Write(memory As Byte())
        Sub Read(memory As Byte())
    End Interface

    Public NotInheritable Class FSUIPCConnection
        Private Shared ReadOnly Groups As New Dictionary(Of String, List(Of IOffset))
        Private Shared _open As Boolean
        Private Shared _ai As AITrafficServices

        Private Sub New()
        End Sub

        Friend Shared Sub Register(group As String, offset As IOffset)
            SyncLock Gate
                If Not Groups.ContainsKey(group) Then Groups(group) = New List(Of IOffset)
                Groups(group).Add(offset)
            End SyncLock
        End Sub

        Public Shared Sub Open()
            SyncLock Gate
                If _open Then Throw New FSUIPCException(FSUIPCError.FSUIPC_ERR_OPEN, "FSUIPC is already open.")
                _open = True
            End SyncLock
        End Sub

        Public Shared Sub Close()
            SyncLock Gate
                _open = False
            End SyncLock
        End Sub

        Public Shared Sub Process()
            Process("")
        End Sub

        ' Pending writes of the group go into the memory, then the group's offsets are read back from it.
        Public Shared Sub Process(group As String)
            SyncLock Gate
                If Not _open Then Throw New FSUIPCException(FSUIPCError.FSUIPC_ERR_NOTOPEN, "FSUIPC is not open.")
                Dim list As List(Of IOffset) = Nothing
                If Not Groups.TryGetValue(group, list) Then Return
                Dim live = list.Where(Function(o) o.Connected).ToList()
                Tick()
                For Each o In live : o.Write(Memory) : Next
                For Each o In live : o.Read(Memory) : Next
            End SyncLock
        End Sub

        Public Shared ReadOnly Property AITrafficServices As AITrafficServices
            Get
                SyncLock Gate
                    If _ai Is Nothing Then _ai = New AITrafficServices()
                    Return _ai
                End SyncLock
            End Get
        End Property
    End Class

End Namespace

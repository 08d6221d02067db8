' Stands in for the FSUIPC client library and the simulator behind it: an offset is a window of Length bytes at Address in the simulator's memory.
Namespace FSUIPC

    ''' <summary>
    ''' Keeps a typed value for Length bytes at Address. Each Process of its group first calls
    ''' Write, which copies the encoded value into the simulator memory when Value has been set
    ''' since the last write or, for a Byte() or BitArray value, when its bytes differ from the last
    ''' synced ones; a write that overlaps 0x238 to 0x242 stops the clock. Read then decodes the
    ''' bytes back into Value, little-endian, unless the offset is write-only. Disconnect and
    ''' Reconnect decide whether Process includes the offset, and can limit that to the next Process
    ''' only.
    ''' </summary>
    Public Class Offset(Of T)
        Implements IOffset
        Private Shared ReadOnly Code As TypeCode = Type.GetTypeCode(GetType(T))
        Private Shared ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
        Private ReadOnly _address, _length As Integer
        Private ReadOnly _writeOnly As Boolean
        Private _value As T
        Private _synced As Byte()
        Private _pending, _dropAfterNext As Boolean
        Private _connected As Boolean = True

        Public Sub New(address As Integer)
            Me.New(Nothing, address, 0, False)
        End Sub
        Public Sub New(address As Integer, length As Integer)
            Me.New(Nothing, address, length, False)
        End Sub
        Public Sub New(address As Integer, [writeOnly] As Boolean)
            Me.New(Nothing, address, 0, [writeOnly])
        End Sub
        Public Sub New(group As String, address As Integer)
            Me.New(group, address, 0, False)
        End Sub
        Public Sub New(group As String, address As Integer, length As Integer)
            Me.New(group, address, length, False)
        End Sub
        ' length: bytes for String, Byte() and BitArray; numeric types take their own size.
        Public Sub New(group As String, address As Integer, length As Integer, [writeOnly] As Boolean)
            _address = address
            _length = If(length > 0, length, Runtime.InteropServices.Marshal.SizeOf(GetType(T)))
            _writeOnly = [writeOnly]
            _synced = New Byte(_length - 1) {}
            _value = FromBytes(_synced)
            FSUIPCConnection.Register(If(group, ""), Me)
        End Sub

        ' Setting marks a pending write; element changes to a Byte() or BitArray value are written too.
        Public Property Value As T
            Get
                Return _value
            End Get
            Set(v As T)
                _value = v
                _pending = True
            End Set
        End Property

        Public Sub Disconnect()
            Disconnect(False)
        End Sub
        Public Sub Disconnect(afterNextProcess As Boolean)
            If afterNextProcess Then _dropAfterNext = True Else _connected = False
        End Sub
        Public Sub Reconnect()
            Reconnect(False)
        End Sub
        Public Sub Reconnect(forNextProcessOnly As Boolean)
            _connected = True
            _dropAfterNext = forNextProcessOnly
        End Sub

        Private ReadOnly Property Connected As Boolean Implements IOffset.Connected
            Get
                Return _connected
            End Get
        End Property

        Private Sub Write(memory As Byte()) Implements IOffset.Write
            Dim b = ToBytes(_value)
            If _pending OrElse (Code = TypeCode.Object AndAlso Not b.SequenceEqual(_synced)) Then
                Array.Copy(b, 0, memory, _address, _length)
                _synced = b
                If _address <= &H242 AndAlso _address + _length > &H238 Then ClockRuns = False
            End If
            _pending = False
        End Sub

        Private Sub Read(memory As Byte()) Implements IOffset.Read
            If Not _writeOnly Then
                Array.Copy(memory, _address, _synced, 0, _length)
                _value = FromBytes(_synced)
            End If
            If _dropAfterNext Then _connected = False : _dropAfterNext = False
        End Sub

        ' Little-endian; strings are fixed length, zero-terminated.
        Private Function FromBytes(b As Byte()) As T
            Dim o As Object
            Select Case Code
                Case TypeCode.Byte : o = b(0)
                Case TypeCode.SByte : o = CSByte(If(b(0) > 127, b(0) - 256, b(0)))
                Case TypeCode.Int16 : o = BitConverter.ToInt16(b, 0)
                Case TypeCode.UInt16 : o = BitConverter.ToUInt16(b, 0)
                Case TypeCode.Int32 : o = BitConverter.ToInt32(b, 0)
                Case TypeCode.UInt32 : o = BitConverter.ToUInt32(b, 0)
                Case TypeCode.Int64 : o = BitConverter.ToInt64(b, 0)
                Case TypeCode.Single : o = BitConverter.ToSingle(b, 0)
                Case TypeCode.Double : o = BitConverter.ToDouble(b, 0)
                Case TypeCode.String
                    Dim n = Array.IndexOf(b, CByte(0))
                    o = Latin1.GetString(b, 0, If(n < 0, b.Length, n))
                Case Else
                    If GetType(T) Is GetType(BitArray) Then o = New BitArray(b) Else o = b.Clone()
            End Select
            Return DirectCast(o, T)
        End Function

        Private Function ToBytes(v As T) As Byte()
            Dim o As Object = v, b As Byte()
            Select Case Code
                Case TypeCode.Byte : b = {CByte(o)}
                Case TypeCode.SByte : b = {CByte(CSByte(o) And &HFF)}
                Case TypeCode.Int16 : b = BitConverter.GetBytes(CShort(o))
                Case TypeCode.UInt16 : b = BitConverter.GetBytes(CUShort(o))
                Case TypeCode.Int32 : b = BitConverter.GetBytes(CInt(o))
                Case TypeCode.UInt32 : b = BitConverter.GetBytes(CUInt(o))
                Case TypeCode.Int64 : b = BitConverter.GetBytes(CLng(o))
                Case TypeCode.Single : b = BitConverter.GetBytes(CSng(o))
                Case TypeCode.Double : b = BitConverter.GetBytes(CDbl(o))
                Case TypeCode.String
                    Dim s = If(CStr(o), "")
                    b = Latin1.GetBytes(s.Substring(0, Math.Min(s.Length, _length - 1)))
                Case Else
                    If TypeOf o Is BitArray Then
                        b = New Byte(_length - 1) {}
                        DirectCast(o, BitArray).CopyTo(b, 0)
                    Else
                        b = If(DirectCast(o, Byte()), New Byte() {}).Clone()
                    End If
            End Select
            ReDim Preserve b(_length - 1)
            Return b
        End Function
    End Class

End Namespace

' Stands in for System.Management (WMI): the network adapter classes Win32_NetworkAdapter and
' Win32_NetworkAdapterConfiguration, answered from this machine's network interfaces.
Imports System.Net.NetworkInformation
Imports System.Text.RegularExpressions

Namespace System.Management
    Public Class ManagementObject
        Implements IDisposable
        Private ReadOnly props As Dictionary(Of String, Object)

        Friend Sub New(props As Dictionary(Of String, Object))
            Me.props = props
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                ' An unknown property name throws KeyNotFoundException here, where
                ' System.Management throws ManagementException.
                Return props(propertyName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the System.Management class, this collection has no Count and no Dispose and can only
    ''' be enumerated.
    ''' </summary>
    Public Class ManagementObjectCollection
        Implements IEnumerable
        Private ReadOnly items As List(Of ManagementObject)

        Friend Sub New(items As List(Of ManagementObject))
            Me.items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementClass
        Private ReadOnly className As String

        Public Sub New(path As String)
            className = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return Adapters.Query(className)
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable
        Private ReadOnly query As String

        Public Sub New(queryString As String)
            query = queryString
        End Sub

        ' Only "Select * From <class>" queries.
        Public Function [Get]() As ManagementObjectCollection
            Dim m = Regex.Match(query, "^\s*select\s+\*\s+from\s+(\w+)\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New NotSupportedException("Unsupported query: " & query)
            Return Adapters.Query(m.Groups(1).Value)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' One instance per network interface but the loopback; MACAddress as WMI writes it ("00:1A:2B:3C:4D:5E", Nothing when
    ' the interface has none); IPEnabled (configuration class only) when the interface is up with an IP address.
    Friend Module Adapters
        Function Query(className As String) As ManagementObjectCollection
            Dim config = className.Equals("Win32_NetworkAdapterConfiguration", StringComparison.OrdinalIgnoreCase)
            If Not config AndAlso Not className.Equals("Win32_NetworkAdapter", StringComparison.OrdinalIgnoreCase) Then
                ' An unknown class gives ArgumentException here, where System.Management throws
                ' ManagementException for an invalid class.
                Throw New ArgumentException("Invalid class: " & className)
            End If
            Dim list As New List(Of ManagementObject)
            For Each ni In NetworkInterface.GetAllNetworkInterfaces()
                If ni.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
                Dim mac = ni.GetPhysicalAddress().GetAddressBytes()
                Dim props As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                props("MACAddress") = If(mac.Length = 0, Nothing, String.Join(":", mac.Select(Function(b) b.ToString("X2"))))
                If config Then props("IPEnabled") = ni.OperationalStatus = OperationalStatus.Up AndAlso ni.GetIPProperties().UnicastAddresses.Count > 0
                list.Add(New ManagementObject(props))
            Next
            Return New ManagementObjectCollection(list)
        End Function
    End Module
End Namespace

' STAND-IN for the WMI classes of System.Management that eModule.GetLocallIp uses (under Mono,
' System.Management only throws NotImplementedException). These types are in the root namespace
' DalvoVex, so eModule finds them before its "Imports System.Management" and its calls stay as
' written. They answer only the query GetLocallIp makes,
' "SELECT * FROM Win32_NetworkAdapterConfiguration WHERE IPEnabled = 'TRUE'", from the machine's
' network interfaces (System.Net.NetworkInformation): one object per interface that has an IP
' address, loopback left out, with DNSHostName, Description, IPAddress, IPSubnet and
' DefaultIPGateway (Nothing when it has no gateway, as WMI gives).

Public Class ManagementObjectSearcher

    Private ReadOnly consulta As String

    Public Sub New(ByVal queryString As String)
        consulta = queryString
    End Sub

    Public Function [Get]() As ManagementObjectCollection
        If consulta.IndexOf("Win32_NetworkAdapterConfiguration", StringComparison.OrdinalIgnoreCase) < 0 Then
            Throw New NotSupportedException("Consulta WMI não suportada: " & consulta)
        End If
        Dim lista As New ManagementObjectCollection
        For Each nic As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            If nic.NetworkInterfaceType = System.Net.NetworkInformation.NetworkInterfaceType.Loopback Then Continue For
            Dim ipProps As System.Net.NetworkInformation.IPInterfaceProperties = nic.GetIPProperties()
            Dim ips As New List(Of String), mascaras As New List(Of String), gateways As New List(Of String)
            For Each ua As System.Net.NetworkInformation.UnicastIPAddressInformation In ipProps.UnicastAddresses
                ips.Add(ua.Address.ToString)
                If ua.Address.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                    mascaras.Add(If(ua.IPv4Mask Is Nothing, "", ua.IPv4Mask.ToString))
                Else
                    Try
                        mascaras.Add(ua.PrefixLength.ToString)
                    Catch ex As NotImplementedException
                        ' Mono does not give the prefix length.
                        mascaras.Add("")
                    End Try
                End If
            Next
            If ips.Count = 0 Then Continue For
            For Each gw As System.Net.NetworkInformation.GatewayIPAddressInformation In ipProps.GatewayAddresses
                gateways.Add(gw.Address.ToString)
            Next
            Dim obj As New ManagementObject
            obj.campos("DNSHostName") = System.Net.Dns.GetHostName()
            obj.campos("Description") = If(nic.Description = "", nic.Name, nic.Description)
            obj.campos("IPAddress") = ips.ToArray
            obj.campos("IPSubnet") = mascaras.ToArray
            obj.campos("DefaultIPGateway") = If(gateways.Count = 0, Nothing, gateways.ToArray)
            lista.Add(obj)
        Next
        Return lista
    End Function

End Class

Public Class ManagementObjectCollection
    Inherits List(Of ManagementObject)
End Class

Public Class ManagementObject

    Friend ReadOnly campos As New Dictionary(Of String, Object)

    Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
        Get
            Return campos(propertyName)
        End Get
    End Property

End Class

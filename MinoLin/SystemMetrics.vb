Imports System.Net.NetworkInformation

Namespace SystemMetrics

    ''' <summary>
    ''' This machine's id: the MAC address of its first network adapter that has one, as twelve hex
    ''' digits. The loopback adapter is passed over. Empty when no adapter has an address.
    ''' </summary>
    Public Class UniqueIdMAC

        Public ReadOnly Property Value() As String
            Get
                For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                    If nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                        Dim mac As String = nic.GetPhysicalAddress().ToString()
                        If mac <> "" Then Return mac
                    End If
                Next
                Return ""
            End Get
        End Property

    End Class

End Namespace

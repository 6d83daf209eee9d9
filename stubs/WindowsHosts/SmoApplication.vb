' Stand-in for SMO's SmoApplication.EnumAvailableSqlServers (setSQL). The package
' Microsoft.SqlServer.SqlManagementObjects loads under Mono, but its search ends in Mono's
' SqlDataSourceEnumerator.GetDataSources, which throws NotImplementedException (checked). This asks the
' SQL Browser on 127.0.0.1:1434 (UDP, CLNT_UCAST_EX 0x03) and returns SMO's columns: Name, Server,
' Instance, IsClustered, Version, IsLocal. No answer within 2 s gives an empty table.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Namespace Microsoft.SqlServer.Management.Smo

    Public NotInheritable Class SmoApplication
        Public Shared Function EnumAvailableSqlServers(localOnly As Boolean) As DataTable
            Dim table As New DataTable("SqlServers")
            For Each c As String In {"Name", "Server", "Instance", "IsClustered", "Version", "IsLocal"}
                table.Columns.Add(c, If(c.StartsWith("Is"), GetType(Boolean), GetType(String)))
            Next
            Using udp As New UdpClient
                udp.Client.ReceiveTimeout = 2000
                Dim browser As New IPEndPoint(IPAddress.Loopback, 1434)
                udp.Send({3}, 1, browser)
                Dim reply As Byte()
                Try
                    reply = udp.Receive(browser)
                Catch ex As SocketException
                    Return table
                End Try
                ' 0x05, uint16 length, then "ServerName;..;InstanceName;..;IsClustered;..;Version;..;tcp;..;;" per instance.
                For Each record As String In Encoding.ASCII.GetString(reply, 3, reply.Length - 3).Split({";;"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim f As String() = record.Split(";"c)
                    Dim v As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    For i As Integer = 0 To f.Length - 2 Step 2
                        v(f(i)) = f(i + 1)
                    Next
                    If Not v.ContainsKey("ServerName") Then Continue For
                    table.Rows.Add(v("ServerName") & If(v.ContainsKey("InstanceName"), "\" & v("InstanceName"), ""),
                                   v("ServerName"), If(v.ContainsKey("InstanceName"), v("InstanceName"), ""),
                                   v.ContainsKey("IsClustered") AndAlso v("IsClustered") = "Yes",
                                   If(v.ContainsKey("Version"), v("Version"), ""), True)
                Next
            End Using
            Return table
        End Function
    End Class

End Namespace

' Stand-in for System.Data.Sql.SqlDataSourceEnumerator, whose GetDataSources throws under Mono:
' asks the SQL Server Browser service (SSRP, UDP 1434) of the hosts in the environment variable
' SQLBROWSER_HOSTS (separated by ';'; by default this machine only, never a broadcast) and lists
' the servers that answer within a second.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Namespace Global.System.Data.Sql

    Friend NotInheritable Class SqlDataSourceEnumerator

        Public Shared ReadOnly Property Instance As New SqlDataSourceEnumerator

        Public Function GetDataSources() As DataTable
            Dim servers As New DataTable("SqlDataSources")
            For Each column As String In {"ServerName", "InstanceName", "IsClustered", "Version"}
                servers.Columns.Add(column)
            Next
            Using udp As New UdpClient(New IPEndPoint(IPAddress.Any, 0))
                For Each host As String In If(Environment.GetEnvironmentVariable("SQLBROWSER_HOSTS"), "127.0.0.1").Split(";"c)
                    Dim address As IPAddress = Dns.GetHostAddresses(host).First(Function(a) a.AddressFamily = AddressFamily.InterNetwork)
                    ' CLNT_UCAST_EX: every instance on that host.
                    udp.Send({3}, 1, New IPEndPoint(address, 1434))
                Next
                Dim deadline As Date = Date.Now.AddSeconds(1)
                While Date.Now < deadline AndAlso udp.Client.Poll(CInt((deadline - Date.Now).TotalMilliseconds * 1000), SelectMode.SelectRead)
                    Dim sender As IPEndPoint = Nothing
                    Dim answer() As Byte = udp.Receive(sender)
                    ' SVR_RESP: 0x05, the length, then "key;value;...;;" for each instance.
                    If answer.Length < 3 OrElse answer(0) <> 5 Then Continue While
                    For Each server As String In Encoding.ASCII.GetString(answer, 3, answer.Length - 3).Split({";;"}, StringSplitOptions.RemoveEmptyEntries)
                        Dim fields() As String = server.Split(";"c)
                        Dim row As DataRow = servers.NewRow()
                        For i As Integer = 0 To fields.Length - 2 Step 2
                            If servers.Columns.Contains(fields(i)) Then row(fields(i)) = fields(i + 1)
                        Next
                        If CStr(row("InstanceName")) = "MSSQLSERVER" Then row("InstanceName") = ""
                        servers.Rows.Add(row)
                    Next
                End While
            End Using
            Return servers
        End Function

    End Class

End Namespace

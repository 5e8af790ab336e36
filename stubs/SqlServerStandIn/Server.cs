// Stand-in for SQL Server, which can't be had here. Not a database: a small server on loopback
// that speaks just enough for Mono's SqlClient and the SqlDataSourceEnumerator stand-in. It
// answers the SQL Server Browser protocol (SSRP) on UDP 1434 with a server name that reaches it
// through loopback (unless another stand-in holds UDP 1434 already), and on TCP (port 1433 unless
// --port says otherwise) the TDS PRELOGIN (no encryption), LOGIN7 checked against the logins and
// databases given at its start (a wrong login gets "Login failed", an unknown database "Cannot
// open database"), and the query that SqlConnection.GetSchema("DataBases") sends, answered with the
// databases given at its start.
//   mono SqlServerStandIn.exe [--port N] --login USER:PASSWORD ... --database NAME ...
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace SqlServerStandIn
{
    public class Server : IDisposable
    {
        const byte TabularResult = 0x04, SqlBatch = 0x01, Rpc = 0x03, Attention = 0x06, Login7 = 0x10, PreLogin = 0x12;
        static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };

        readonly int port;
        readonly IDictionary<string, string> logins;
        readonly string[] databases;
        readonly TcpListener tcp;
        readonly UdpClient udp;

        /// <summary>How many TCP connections clients have opened to this server.</summary>
        public int Connections { get; private set; }

        public Server(int port, IDictionary<string, string> logins, IEnumerable<string> databases)
        {
            this.port = port;
            this.logins = logins;
            this.databases = databases.ToArray();
            tcp = new TcpListener(IPAddress.Loopback, port);
            try { udp = new UdpClient(new IPEndPoint(IPAddress.Loopback, 1434)); }
            catch (SocketException) { }
        }

        /// <summary>The name under which SqlClient reaches this server.</summary>
        public string Name => port == 1433 ? "127.0.0.1" : "127.0.0.1," + port;

        public void Start()
        {
            tcp.Start();
            Background(AcceptLoop);
            if (udp != null) Background(BrowserLoop);
        }

        public void Dispose()
        {
            tcp.Stop();
            udp?.Close();
        }

        static void Background(ThreadStart work) => new Thread(work) { IsBackground = true }.Start();

        void BrowserLoop()
        {
            try
            {
                while (true)
                {
                    IPEndPoint client = null;
                    byte[] request = udp.Receive(ref client);
                    // Only requests of type 0x02 and 0x03 get an answer here. SQL Server Browser
                    // also answers a request for one named instance (0x04), which this stub drops
                    // without reply.
                    if (request.Length == 0 || (request[0] != 0x02 && request[0] != 0x03)) continue;
                    byte[] text = Encoding.ASCII.GetBytes($"ServerName;{Name};InstanceName;MSSQLSERVER;IsClustered;No;Version;15.0.2000.5;tcp;{port};;");
                    byte[] answer = new byte[] { 0x05, (byte)text.Length, (byte)(text.Length >> 8) }.Concat(text).ToArray();
                    udp.Send(answer, answer.Length, client);
                }
            }
            catch (ObjectDisposedException) { }
            catch (SocketException) { }
        }

        void AcceptLoop()
        {
            try
            {
                while (true)
                {
                    TcpClient client = tcp.AcceptTcpClient();
                    Connections++;
                    Background(() => Serve(client));
                }
            }
            catch (SocketException) { }
            catch (ObjectDisposedException) { }
        }

        void Serve(TcpClient client)
        {
            using (client)
            using (NetworkStream stream = client.GetStream())
            {
                try
                {
                    byte type;
                    byte[] message;
                    while ((message = Read(stream, out type)) != null)
                    {
                        if (type == PreLogin) Send(stream, PreLoginAnswer());
                        else if (type == Login7)
                        {
                            byte[] answer = LoginAnswer(message, out bool ok);
                            Send(stream, answer);
                            if (!ok) return;
                        }
                        else if (type == SqlBatch || type == Rpc) Send(stream, QueryAnswer(message, type == Rpc));
                        else if (type == Attention) Send(stream, Done(0xFD, 0x0020, 0, 0));
                        else return;
                    }
                }
                catch (IOException) { }
            }
        }

        static byte[] Read(Stream stream, out byte type)
        {
            MemoryStream message = new MemoryStream();
            type = 0;
            while (true)
            {
                byte[] header = ReadExactly(stream, 8);
                if (header == null) return null;
                type = header[0];
                byte[] body = ReadExactly(stream, ((header[2] << 8) | header[3]) - 8);
                if (body == null) return null;
                message.Write(body, 0, body.Length);
                if ((header[1] & 0x01) != 0) return message.ToArray();
            }
        }

        static byte[] ReadExactly(Stream stream, int count)
        {
            byte[] buffer = new byte[count];
            for (int read = 0, n; read < count; read += n)
                if ((n = stream.Read(buffer, read, count - read)) == 0) return null;
            return buffer;
        }

        /// <summary>Sends a tabular result in packets of at most 4096 bytes.</summary>
        static void Send(Stream stream, byte[] payload)
        {
            const int max = 4096 - 8;
            byte id = 1;
            for (int offset = 0; ; offset += max)
            {
                int n = Math.Min(max, payload.Length - offset);
                bool last = offset + n >= payload.Length;
                int length = n + 8;
                stream.Write(new byte[] { TabularResult, (byte)(last ? 1 : 0), (byte)(length >> 8), (byte)length, 0, 0, id++, 0 }, 0, 8);
                stream.Write(payload, offset, n);
                if (last) return;
            }
        }

        static byte[] PreLoginAnswer()
        {
            // Option table (token, offset, length; big-endian), then the data: version 15.0.2000,
            // encryption not supported, instance OK, thread id, MARS off.
            byte[][] data = { new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }, new byte[] { 0x02 }, new byte[] { 0 }, new byte[4], new byte[] { 0 } };
            List<byte> options = new List<byte>();
            List<byte> values = new List<byte>();
            int start = data.Length * 5 + 1;
            for (int token = 0; token < data.Length; token++)
            {
                int offset = start + values.Count;
                options.AddRange(new[] { (byte)token, (byte)(offset >> 8), (byte)offset, (byte)0, (byte)data[token].Length });
                values.AddRange(data[token]);
            }
            options.Add(0xFF);
            return options.Concat(values).ToArray();
        }

        byte[] LoginAnswer(byte[] login, out bool ok)
        {
            string user = LoginString(login, 40, false), password = LoginString(login, 44, true), database = LoginString(login, 68, false);
            bool loggedIn = logins.TryGetValue(user, out string expected) && expected == password;
            // An empty database name passes this check. A wrong user and a wrong password give the
            // same 18456 error.
            ok = loggedIn && (database == "" || databases.Contains(database, StringComparer.OrdinalIgnoreCase));
            MemoryStream answer = new MemoryStream();
            BinaryWriter w = new BinaryWriter(answer);
            if (!ok)
            {
                if (loggedIn) Error(w, 4060, 11, $"Cannot open database \"{database}\" requested by the login. The login failed.");
                else Error(w, 18456, 14, $"Login failed for user '{user}'.");
                w.Write(Done(0xFD, 0x0002, 0, 0));
                return answer.ToArray();
            }
            w.Write((byte)0xAD);
            byte[] program = Encoding.Unicode.GetBytes("SqlServerStandIn");
            w.Write((ushort)(1 + 4 + 1 + program.Length + 4));
            w.Write(new byte[] { 0x01, 0x74, 0x00, 0x00, 0x04, (byte)(program.Length / 2) });
            w.Write(program);
            w.Write(new byte[] { 15, 0, 0x07, 0xD0 });
            // The database change always names master, even when LOGIN7 asked for another listed
            // database. SQL Server reports the database the login actually opened.
            EnvChange(w, 1, Encoding.Unicode.GetBytes("master"), true);
            // These are the only two environment changes sent. SQL Server's login answer also
            // reports the language and the packet size.
            EnvChange(w, 7, Collation, false);
            w.Write(Done(0xFD, 0, 0, 0));
            return answer.ToArray();
        }

        /// <summary>A LOGIN7 string from its offset/length pair; the password is unscrambled (XOR 0xA5, nibbles swapped).</summary>
        static string LoginString(byte[] login, int at, bool scrambled)
        {
            int offset = BitConverter.ToUInt16(login, at), length = BitConverter.ToUInt16(login, at + 2) * 2;
            byte[] bytes = login.Skip(offset).Take(length).ToArray();
            if (scrambled)
                for (int i = 0; i < bytes.Length; i++)
                {
                    int b = bytes[i] ^ 0xA5;
                    bytes[i] = (byte)((b << 4) | (b >> 4));
                }
            return Encoding.Unicode.GetString(bytes);
        }

        static void EnvChange(BinaryWriter w, byte type, byte[] value, bool unicode)
        {
            w.Write((byte)0xE3);
            w.Write((ushort)(1 + 1 + value.Length + 1));
            w.Write(type);
            w.Write((byte)(unicode ? value.Length / 2 : value.Length));
            w.Write(value);
            w.Write((byte)0);
        }

        static void Error(BinaryWriter w, int number, byte severity, string text)
        {
            byte[] message = Encoding.Unicode.GetBytes(text), server = Encoding.Unicode.GetBytes("SqlServerStandIn");
            w.Write((byte)0xAA);
            w.Write((ushort)(4 + 1 + 1 + 2 + message.Length + 1 + server.Length + 1 + 4));
            w.Write(number);
            w.Write((byte)1);
            w.Write(severity);
            w.Write((ushort)(message.Length / 2));
            w.Write(message);
            w.Write((byte)(server.Length / 2));
            w.Write(server);
            w.Write((byte)0);
            w.Write(1);
        }

        static byte[] Done(byte token, ushort status, ushort command, long rows)
        {
            MemoryStream done = new MemoryStream();
            BinaryWriter w = new BinaryWriter(done);
            w.Write(token);
            w.Write(status);
            w.Write(command);
            w.Write(rows);
            return done.ToArray();
        }

        /// <summary>The databases for the sysdatabases query (name, dbid, crdate); an error for any other.</summary>
        byte[] QueryAnswer(byte[] request, bool rpc)
        {
            MemoryStream answer = new MemoryStream();
            BinaryWriter w = new BinaryWriter(answer);
            // Any batch or RPC whose text contains sysdatabases gets the whole list, whatever
            // columns, filter or order it asks for. SQL Server would run the query itself. Both
            // byte alignments are tried, so the word is found at an odd offset inside an RPC body.
            bool databasesQuery = new[] { 0, 1 }.Any(skip =>
                Encoding.Unicode.GetString(request, skip, request.Length - skip).IndexOf("sysdatabases", StringComparison.OrdinalIgnoreCase) >= 0);
            if (!databasesQuery)
            {
                Error(w, 40000, 16, "The stand-in server answers only the databases query.");
                w.Write(Done(0xFD, 0x0002, 0, 0));
                return answer.ToArray();
            }
            w.Write((byte)0x81);
            w.Write((ushort)3);
            Column(w, new byte[] { 0xE7, 0x00, 0x01 }.Concat(Collation).ToArray(), "database_name");
            Column(w, new byte[] { 0x34 }, "dbid");
            Column(w, new byte[] { 0x3D }, "create_date");
            for (int i = 0; i < databases.Length; i++)
            {
                byte[] name = Encoding.Unicode.GetBytes(databases[i]);
                w.Write((byte)0xD1);
                w.Write((ushort)name.Length);
                w.Write(name);
                // dbid is the database's place in the --database list plus one, and every row
                // carries the same create_date. These are not SQL Server's own ids or creation
                // times.
                w.Write((short)(i + 1));
                w.Write((int)(new DateTime(2020, 1, 1) - new DateTime(1900, 1, 1)).TotalDays);
                w.Write(0);
            }
            if (!rpc) w.Write(Done(0xFD, 0x0010, 0xC1, databases.Length));
            else
            {
                w.Write(Done(0xFF, 0x0010, 0xC1, databases.Length));
                w.Write((byte)0x79);
                w.Write(0);
                w.Write(Done(0xFE, 0, 0xE0, 0));
            }
            return answer.ToArray();
        }

        static void Column(BinaryWriter w, byte[] typeInfo, string name)
        {
            w.Write(0);
            // Not nullable: Mono's client reads a nullable fixed-size column in its N-type form.
            w.Write((ushort)0x0000);
            w.Write(typeInfo);
            w.Write((byte)name.Length);
            w.Write(Encoding.Unicode.GetBytes(name));
        }

        static void Main(string[] args)
        {
            int port = 1433;
            Dictionary<string, string> logins = new Dictionary<string, string>();
            List<string> databases = new List<string>();
            for (int i = 0; i + 1 < args.Length; i += 2)
            {
                if (args[i] == "--port") port = int.Parse(args[i + 1]);
                else if (args[i] == "--login") logins[args[i + 1].Split(':')[0]] = args[i + 1].Substring(args[i + 1].IndexOf(':') + 1);
                else if (args[i] == "--database") databases.Add(args[i + 1]);
            }
            using (Server server = new Server(port, logins, databases))
            {
                server.Start();
                Console.WriteLine($"SQL Server stand-in: {server.Name}, databases {string.Join(", ", databases)}");
                Thread.Sleep(Timeout.Infinite);
            }
        }
    }
}

// Part of the SQL Server stand-in: the TDS listener on 127.0.0.1 that Mono's SqlClient talks to
// (PRELOGIN without encryption, LOGIN7, SQL batches, RPC sp_executesql, ATTENTION).
using System.Net;
using System.Net.Sockets;
using System.Text;
using ColegioServer.Sql;

namespace ColegioServer.Tds;

/// <summary>
/// Listens on the loopback address only and serves each connection on its own thread; unlike SQL
/// Server it never offers encryption, checks no user name or password, and runs no stored procedure
/// but sp_executesql.
/// </summary>
public sealed class TdsServer
{
    readonly SqlEngine engine;
    readonly TcpListener listener;

    public TdsServer(SqlEngine engine, int port)
    {
        this.engine = engine;
        listener = new TcpListener(IPAddress.Loopback, port);
    }

    public void Start()
    {
        listener.Start();
        Task.Run(async () =>
        {
            while (true)
            {
                TcpClient client;
                try { client = await listener.AcceptTcpClientAsync(); }
                catch (Exception) { return; }
                new Thread(() => Serve(client)) { IsBackground = true }.Start();
            }
        });
    }

    public void Stop() => listener.Stop();

    void Serve(TcpClient client)
    {
        using var _ = client;
        var stream = client.GetStream();
        var w = new TdsWriter(stream);
        var session = new SqlSession();
        string loginDatabase = null;
        try
        {
            while (true)
            {
                var (type, status, data) = ReadMessage(stream);
                if (data == null) return;
                if ((status & 0x18) != 0) { engine.EndSession(session); session.Reset(loginDatabase); }
                switch (type)
                {
                    case 0x12: PreLoginAck(w); break;
                    case 0x10:
                        loginDatabase = Login(w, session, data);
                        if (loginDatabase == null) return;
                        break;
                    case 0x01:
                        int skip = BitConverter.ToInt32(data, 0);
                        Batch(w, session, Encoding.Unicode.GetString(data, skip, data.Length - skip), null, false);
                        break;
                    case 0x03: Rpc(w, session, data); break;
                    // Attention is answered at once with a DONE carrying the attention bit;
                    // nothing is cancelled, since each request has already run to its end on this
                    // thread before the next message is read.
                    case 0x06: w.Done(0xFD, 0x20); w.Flush(); break;
                    // A transaction manager request gets a bare DONE: no transaction is begun,
                    // committed or rolled back and no transaction ENVCHANGE is sent, unlike SQL
                    // Server.
                    case 0x0E: w.Done(0xFD, 0); w.Flush(); break;
                    // Any other message type, bulk load among them, ends the connection.
                    default: return;
                }
            }
        }
        catch (Exception) { }
        finally { engine.EndSession(session); }
    }

    static (byte type, byte status, byte[] data) ReadMessage(Stream stream)
    {
        var message = new MemoryStream();
        var header = new byte[8];
        byte type = 0, status = 0, first = 0;
        while (true)
        {
            if (!ReadExactly(stream, header, 8)) return (0, 0, null);
            type = header[0];
            if (message.Length == 0) first = header[1];
            status = header[1];
            var body = new byte[((header[2] << 8) | header[3]) - 8];
            if (!ReadExactly(stream, body, body.Length)) return (0, 0, null);
            message.Write(body);
            if ((status & 1) != 0) return (type, first, message.ToArray());
        }
    }

    static bool ReadExactly(Stream stream, byte[] buffer, int count)
    {
        int read = 0;
        while (read < count)
        {
            int n = stream.Read(buffer, read, count - read);
            if (n == 0) return false;
            read += n;
        }
        return true;
    }

    static void PreLoginAck(TdsWriter w)
    {
        byte[][] options = { new byte[] { 15, 0, 0x10, 0, 0, 0 }, new byte[] { 2 }, new byte[] { 0 }, Array.Empty<byte>(), new byte[] { 0 } };
        int offset = options.Length * 5 + 1;
        for (int i = 0; i < options.Length; i++)
        {
            w.Bytes(new byte[] { (byte)i, (byte)(offset >> 8), (byte)offset, 0, (byte)options[i].Length });
            offset += options[i].Length;
        }
        w.Byte(0xFF);
        foreach (var o in options) w.Bytes(o);
        w.Flush();
    }

    string Login(TdsWriter w, SqlSession session, byte[] data)
    {
        string Field(int at) => Encoding.Unicode.GetString(data, BitConverter.ToUInt16(data, at), BitConverter.ToUInt16(data, at + 2) * 2);
        string database = Field(68);
        if (database == "") database = "master";
        if (!engine.HasDatabase(database))
        {
            w.Error(4060, $"Cannot open database \"{database}\" requested by the login. The login failed.", 11);
            w.Done(0xFD, 2);
            w.Flush();
            return null;
        }
        session.Reset(database);
        int packetSize = BitConverter.ToInt32(data, 8);
        w.EnvChange(1, database, "master");
        w.EnvChange(2, "us_english");
        w.Token(0xE3, () => { w.Byte(7); w.Byte(5); w.Bytes(TdsWriter.Collation); w.Byte(0); });
        w.LoginAck();
        w.EnvChange(4, packetSize.ToString(), "4096");
        w.Done(0xFD, 0);
        w.Flush();
        w.PacketSize = packetSize;
        return database;
    }

    /// <summary>Runs a batch and writes its results; inProc is set for RPC (DONEINPROC, DONEPROC).</summary>
    void Batch(TdsWriter w, SqlSession session, string sql, IDictionary<string, object> parameters, bool inProc)
    {
        try
        {
            engine.Run(session, sql, parameters, r =>
            {
                if (r.Table != null)
                {
                    w.Result(r.Table, session.Browse, !session.FmtOnly);
                    w.Done(inProc ? (byte)0xFF : (byte)0xFD, 0x11, 0xC1, session.FmtOnly ? 0 : r.Table.Rows.Count);
                }
                else if (r.RowsAffected >= 0)
                    w.Done(inProc ? (byte)0xFF : (byte)0xFD, session.NoCount ? 1 : 0x11, r.Command, r.RowsAffected);
            });
            if (inProc) { w.ReturnStatus(0); w.Done(0xFE, 0); }
            else w.Done(0xFD, 0);
        }
        catch (Exception e) when (e is not IOException)
        {
            w.Error(e is SqlError se ? se.Number : 50000, e.Message);
            if (inProc) { w.ReturnStatus(-6); w.Done(0xFE, 2); }
            else w.Done(0xFD, 2);
        }
        w.Flush();
    }

    void Rpc(TdsWriter w, SqlSession session, byte[] data)
    {
        var r = new TdsReader(data, BitConverter.ToInt32(data, 0));
        int nameLength = r.UShort();
        string proc = nameLength == 0xFFFF ? (r.UShort() == 10 ? "sp_executesql" : "?") : r.Chars(nameLength);
        r.UShort();
        var values = new List<(string name, object value)>();
        string error = null;
        try
        {
            while (!r.End && r.Peek() != 0x80 && r.Peek() != 0xFF)
            {
                string name = r.Chars(r.Byte());
                // The status byte is skipped, so output parameters get no RETURNVALUE token back,
                // which SQL Server would send.
                r.Byte();
                values.Add((name, r.TypedValue()));
            }
        }
        catch (NotSupportedException e) { error = $"The incoming RPC has a parameter of an unsupported type ({e.Message})."; }
        if (!proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) || values.Count == 0 || error != null)
        {
            w.Error(error == null ? 2812 : 8016, error ?? $"Could not find stored procedure '{proc}'.");
            w.Done(0xFD, 2);
            w.Flush();
            return;
        }
        var parameters = values.Skip(2).ToDictionary(v => v.name, v => v.value, StringComparer.OrdinalIgnoreCase);
        Batch(w, session, (string)values[0].value, parameters, true);
    }
}

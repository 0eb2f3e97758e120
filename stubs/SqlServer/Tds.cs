// Stands in for SQL Server's network side: the TDS 7.4 messages System.Data.SqlClient exchanges (pre-login, login, batches, RPC, transactions, results, errors).
using System.Net.Sockets;
using System.Text;

class TdsSession
{
    const int PacketSize = 4096;
    static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 }; // Latin1_General, case-insensitive
    readonly TcpClient client;
    readonly NetworkStream stream;
    readonly Engine engine = new Engine();
    long transactionId;

    public TdsSession(TcpClient client) { this.client = client; stream = client.GetStream(); }

    public void Run()
    {
        try
        {
            while (true)
            {
                var (type, status, body) = ReadMessage();
                if (body == null) break;
                // A reset flag only rolls back the open transaction here, whereas SQL Server also
                // resets session state such as SET options and temporary tables.
                if ((status & 0x18) != 0) engine.Rollback(); // the pool resets a connection it hands out again
                var w = new TokenWriter();
                switch (type)
                {
                    case 0x12: Send(0x04, PreLoginResponse()); continue;
                    case 0x10: Login(w); break;
                    case 0x01: SqlBatch(body, w); break;
                    case 0x03: Rpc(body, w); break;
                    case 0x0E: TransactionRequest(body, w); break;
                    // Attention is acknowledged without cancelling anything, since each request
                    // finishes before the next message is read, whereas SQL Server stops the
                    // running batch.
                    case 0x06: w.Done(0xFD, 0x0020, 0, 0); break;
                    default: w.Error(50000, "Unsupported request type " + type); w.Done(0xFD, 0x0002, 0, 0); break;
                }
                Send(0x04, w.ToArray());
            }
        }
        catch (IOException) { }
        catch (Exception e) { Console.WriteLine(e); }
        finally { engine.Dispose(); client.Close(); }
    }

    (byte, byte, byte[]) ReadMessage()
    {
        var body = new MemoryStream();
        byte type = 0, status = 0, first = 0xFF;
        while (true)
        {
            var header = new byte[8];
            if (!ReadExactly(header)) return (0, 0, null);
            type = header[0];
            status = header[1];
            if (first == 0xFF) first = status;
            var data = new byte[((header[2] << 8) | header[3]) - 8];
            if (!ReadExactly(data)) return (0, 0, null);
            body.Write(data);
            if ((status & 0x01) != 0) return (type, first, body.ToArray());
        }
    }

    bool ReadExactly(byte[] buffer)
    {
        int read = 0;
        while (read < buffer.Length)
        {
            int n = stream.Read(buffer, read, buffer.Length - read);
            if (n == 0) return false;
            read += n;
        }
        return true;
    }

    void Send(byte type, byte[] data)
    {
        int offset = 0, packetId = 1;
        do
        {
            int len = Math.Min(PacketSize - 8, data.Length - offset);
            bool last = offset + len >= data.Length;
            var packet = new byte[len + 8];
            packet[0] = type;
            packet[1] = (byte)(last ? 1 : 0);
            packet[2] = (byte)((len + 8) >> 8);
            packet[3] = (byte)(len + 8);
            packet[6] = (byte)packetId++;
            Array.Copy(data, offset, packet, 8, len);
            stream.Write(packet);
            offset += len;
        } while (offset < data.Length);
    }

    static byte[] PreLoginResponse()
    {
        // VERSION, ENCRYPTION (not supported), INSTOPT, MARS (off); then their data.
        var options = new (byte token, byte[] data)[] {
            (0, new byte[] { 12, 0, 0x07, 0xD0, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }), (4, new byte[] { 0 }) };
        var ms = new MemoryStream();
        int offset = options.Length * 5 + 1;
        foreach (var (token, data) in options)
        {
            ms.Write(new[] { token, (byte)(offset >> 8), (byte)offset, (byte)(data.Length >> 8), (byte)data.Length });
            offset += data.Length;
        }
        ms.WriteByte(0xFF);
        foreach (var (_, data) in options) ms.Write(data);
        return ms.ToArray();
    }

    /// <summary>
    /// Any login succeeds and its body is ignored, so credentials are never checked and the
    /// database is always master, whereas SQL Server authenticates and honours the requested
    /// database.
    /// </summary>
    void Login(TokenWriter w)
    {
        w.EnvChange(1, B("AlvaVia"), B("master"));
        w.EnvChange(7, W((byte)Collation.Length, Collation), new byte[] { 0 });
        var ack = new MemoryStream();
        ack.WriteByte(1);
        ack.Write(new byte[] { 0x74, 0x00, 0x00, 0x04 });
        ack.Write(B("Microsoft SQL Server"));
        ack.Write(new byte[] { 12, 0, 0x07, 0xD0 });
        w.Token(0xAD, ack.ToArray());
        // Packet size is fixed at 4096 whatever the client asks for, whereas SQL Server negotiates
        // it.
        w.EnvChange(4, B(PacketSize.ToString()), B(PacketSize.ToString()));
        w.Done(0xFD, 0, 0, 0);
    }

    static byte[] B(string s) => W((byte)s.Length, Encoding.Unicode.GetBytes(s));
    static byte[] W(byte len, byte[] data) { var r = new byte[data.Length + 1]; r[0] = len; data.CopyTo(r, 1); return r; }

    static int SkipHeaders(byte[] body) => body.Length >= 4 ? BitConverter.ToInt32(body, 0) : 0;

    void SqlBatch(byte[] body, TokenWriter w)
    {
        int start = SkipHeaders(body);
        string sql = Encoding.Unicode.GetString(body, start, body.Length - start);
        Respond(w, sql, new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase), false);
    }

    void Rpc(byte[] body, TokenWriter w)
    {
        var r = new BinaryReader(new MemoryStream(body), Encoding.Unicode);
        r.BaseStream.Position = SkipHeaders(body);
        int nameLen = r.ReadUInt16();
        string proc = nameLen == 0xFFFF ? "#" + r.ReadUInt16() : new string(r.ReadChars(nameLen));
        r.ReadUInt16(); // option flags
        var values = new List<object>();
        var names = new List<string>();
        while (r.BaseStream.Position < body.Length)
        {
            byte b = r.ReadByte();
            if (b == 0x80 || b == 0xFF) break; // a further RPC in the batch is not used
            names.Add(new string(r.ReadChars(b)));
            r.ReadByte(); // status
            values.Add(TypeReader.ReadValue(r));
        }
        // Only sp_executesql is run, and other procedures such as sp_prepare and sp_execute get
        // error 2812 here, though SQL Server provides them.
        if (proc != "#10" && !proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
        {
            w.Error(2812, "Could not find stored procedure '" + proc + "'.");
            w.Done(0xFE, 0x0002, 0, 0);
            return;
        }
        var parameters = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        for (int i = 2; i < values.Count; i++) parameters[names[i].TrimStart('@')] = values[i];
        Respond(w, (string)values[0], parameters, true);
    }

    void Respond(TokenWriter w, string sql, Dictionary<string, object> parameters, bool rpc)
    {
        byte done = rpc ? (byte)0xFF : (byte)0xFD;
        var body = new TokenWriter();
        try
        {
            foreach (var result in engine.Execute(sql, parameters))
            {
                if (result.Columns != null) body.Results(result);
                body.Done(done, 0x0011, (ushort)(result.Columns != null ? 0xC1 : 0xC3), result.Count);
            }
            // The return status is always 0 and output parameter values are never sent back,
            // whereas SQL Server returns them.
            if (rpc) { body.Token(0x79, BitConverter.GetBytes(0)); body.Done(0xFE, 0, 0xE0, 0); }
            else body.Done(0xFD, 0, 0, 0);
            w.Append(body);
        }
        catch (Exception e)
        {
            int number = e is SqlError se ? se.Number : 50000;
            Console.WriteLine("error " + number + ": " + e.Message + "\n  in: " + sql.Trim());
            w.Error(number, e.Message);
            w.Done(rpc ? (byte)0xFE : (byte)0xFD, 0x0002, 0, 0);
        }
    }

    void TransactionRequest(byte[] body, TokenWriter w)
    {
        int type = BitConverter.ToUInt16(body, SkipHeaders(body));
        var id = BitConverter.GetBytes(transactionId);
        // The isolation level in a begin request is ignored, and savepoints and other transaction
        // requests are rejected, all of which SQL Server supports.
        switch (type)
        {
            case 5:
                engine.Begin();
                id = BitConverter.GetBytes(++transactionId);
                w.EnvChange(8, W(8, id), new byte[] { 0 });
                break;
            case 7:
                try { engine.Commit(); }
                catch (SqlError e) { w.Error(e.Number, e.Message); w.Done(0xFD, 0x0002, 0, 0); return; }
                w.EnvChange(9, new byte[] { 0 }, W(8, id));
                break;
            case 8:
                engine.Rollback();
                w.EnvChange(10, new byte[] { 0 }, W(8, id));
                break;
            default:
                w.Error(50000, "Unsupported transaction request " + type);
                w.Done(0xFD, 0x0002, 0, 0);
                return;
        }
        w.Done(0xFD, 0, 0, 0);
    }
}

// Builds the token stream of one response.
class TokenWriter
{
    readonly MemoryStream ms = new MemoryStream();
    readonly BinaryWriter w;
    public TokenWriter() { w = new BinaryWriter(ms, Encoding.Unicode); }
    public byte[] ToArray() => ms.ToArray();
    public void Append(TokenWriter other) => w.Write(other.ToArray());

    public void Token(byte token, byte[] data)
    {
        w.Write(token);
        if (token != 0x79) w.Write((ushort)data.Length);
        w.Write(data);
    }

    public void EnvChange(byte type, byte[] newValue, byte[] oldValue)
    {
        var data = new byte[1 + newValue.Length + oldValue.Length];
        data[0] = type;
        newValue.CopyTo(data, 1);
        oldValue.CopyTo(data, 1 + newValue.Length);
        Token(0xE3, data);
    }

    public void Done(byte token, ushort status, ushort command, long count)
    {
        w.Write(token); w.Write(status); w.Write(command); w.Write(count);
    }

    public void Error(int number, string message)
    {
        var body = new MemoryStream();
        var b = new BinaryWriter(body, Encoding.Unicode);
        b.Write(number); b.Write((byte)1); b.Write((byte)16);
        b.Write((ushort)message.Length); b.Write(message.ToCharArray());
        b.Write((byte)0); b.Write((byte)0); b.Write(1);
        Token(0xAA, body.ToArray());
    }

    public void Results(Result result)
    {
        w.Write((byte)0x81);
        w.Write((ushort)result.Columns.Count);
        foreach (var c in result.Columns)
        {
            w.Write(0); // user type
            w.Write((ushort)0x0009); // nullable, updatable
            // Only six column types are described, and any other column is sent as nvarchar(max)
            // with a fixed collation instead of its real SQL Server type.
            switch (c.Type)
            {
                case "int": w.Write((byte)0x26); w.Write((byte)4); break;
                case "bigint": w.Write((byte)0x26); w.Write((byte)8); break;
                case "bit": w.Write((byte)0x68); w.Write((byte)1); break;
                case "float": w.Write((byte)0x6D); w.Write((byte)8); break;
                case "datetime": w.Write((byte)0x6F); w.Write((byte)8); break;
                case "varbinary": w.Write((byte)0xA5); w.Write((ushort)0xFFFF); break;
                default: w.Write((byte)0xE7); w.Write((ushort)0xFFFF); w.Write(new byte[] { 0x09, 0x04, 0xD0, 0x00, 0x34 }); break;
            }
            w.Write((byte)c.Name.Length); w.Write(c.Name.ToCharArray());
        }
        foreach (var row in result.Rows)
        {
            w.Write((byte)0xD1);
            for (int i = 0; i < row.Length; i++) Value(result.Columns[i].Type, row[i]);
        }
    }

    void Value(string type, object v)
    {
        bool isNull = v == null || v is DBNull;
        switch (type)
        {
            case "int": if (isNull) w.Write((byte)0); else { w.Write((byte)4); w.Write(Convert.ToInt32(v)); } break;
            case "bigint": if (isNull) w.Write((byte)0); else { w.Write((byte)8); w.Write(Convert.ToInt64(v)); } break;
            case "bit": if (isNull) w.Write((byte)0); else { w.Write((byte)1); w.Write((byte)(Convert.ToDouble(v) != 0 ? 1 : 0)); } break;
            case "float": if (isNull) w.Write((byte)0); else { w.Write((byte)8); w.Write(Convert.ToDouble(v)); } break;
            case "datetime":
                if (isNull) { w.Write((byte)0); break; }
                var d = (DateTime)v;
                w.Write((byte)8);
                w.Write((int)(d.Date - new DateTime(1900, 1, 1)).TotalDays);
                w.Write((uint)Math.Min(25919999, Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)));
                break;
            case "varbinary": Plp(isNull ? null : (byte[])v); break;
            default: Plp(isNull ? null : Encoding.Unicode.GetBytes(Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture))); break;
        }
    }

    void Plp(byte[] data)
    {
        if (data == null) { w.Write(ulong.MaxValue); return; }
        w.Write((ulong)data.Length);
        if (data.Length > 0) { w.Write(data.Length); w.Write(data); }
        w.Write(0);
    }
}

// Reads one RPC parameter value (TYPE_INFO then the value) as the engine binds it.
static class TypeReader
{
    public static object ReadValue(BinaryReader r)
    {
        byte type = r.ReadByte();
        switch (type)
        {
            case 0x26: case 0x68: case 0x6D: case 0x6F:
                {
                    r.ReadByte();
                    int len = r.ReadByte();
                    if (len == 0) return DBNull.Value;
                    var b = r.ReadBytes(len);
                    switch (type)
                    {
                        case 0x26: return len == 1 ? b[0] : len == 2 ? BitConverter.ToInt16(b) : len == 4 ? BitConverter.ToInt32(b) : BitConverter.ToInt64(b);
                        case 0x68: return b[0] != 0 ? 1L : 0L;
                        case 0x6D: return len == 4 ? BitConverter.ToSingle(b) : BitConverter.ToDouble(b);
                        default:
                            if (len == 4) return Engine.DateText(new DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2)));
                            return Engine.DateText(new DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3)));
                    }
                }
            case 0x28: { int len = r.ReadByte(); return len == 0 ? DBNull.Value : Engine.DateText(DateFromDays(r.ReadBytes(3))); }
            case 0xE7: case 0xA7: case 0xA5:
                {
                    int max = r.ReadUInt16();
                    bool text = type != 0xA5;
                    // The parameter's collation is skipped and varchar is always decoded as
                    // Latin1, whereas SQL Server uses the collation's code page.
                    if (text) r.ReadBytes(5);
                    byte[] data;
                    if (max == 0xFFFF) data = ReadPlp(r);
                    else { int len = r.ReadUInt16(); data = len == 0xFFFF ? null : r.ReadBytes(len); }
                    if (data == null) return DBNull.Value;
                    if (!text) return data;
                    return type == 0xE7 ? Encoding.Unicode.GetString(data) : Encoding.Latin1.GetString(data);
                }
            // Types such as decimal, uniqueidentifier and datetime2 are rejected here, though SQL
            // Server accepts them.
            default: throw new SqlError(50000, "Unsupported parameter type 0x" + type.ToString("X2"));
        }
    }

    static DateTime DateFromDays(byte[] b) => new DateTime(1, 1, 1).AddDays(b[0] | (b[1] << 8) | (b[2] << 16));

    static byte[] ReadPlp(BinaryReader r)
    {
        ulong total = r.ReadUInt64();
        if (total == ulong.MaxValue) return null;
        var ms = new MemoryStream();
        while (true)
        {
            int chunk = r.ReadInt32();
            if (chunk == 0) break;
            ms.Write(r.ReadBytes(chunk));
        }
        return ms.ToArray();
    }
}

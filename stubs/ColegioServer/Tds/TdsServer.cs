// Part of the SQL Server stand-in: the TDS listener on 127.0.0.1 that Mono's SqlClient talks to.
using ColegioServer.Sql;

namespace ColegioServer.Tds;

public sealed class TdsServer
{
    public TdsServer(SqlEngine engine, int port) { }
    public void Start() { }
    public void Stop() { }
}

// Part of the SQL Server stand-in: runs the T-SQL the programs send on SQLite files, one per
// database. Shared by the TDS listener and the SOAP services.
using System.Data;

namespace ColegioServer.Sql;

public sealed class SqlResult
{
    public List<DataTable> Tables { get; } = new();
    public int RowsAffected { get; set; }
}

public sealed class SqlEngine
{
    public static SqlEngine Shared { get; set; }

    public SqlEngine(string dataFolder, string scriptsFolder)
    {
    }

    /// <summary>Runs a T-SQL batch in the given database; parameters are named @x.</summary>
    public SqlResult Execute(string database, string tsql, IDictionary<string, object> parameters = null)
        => throw new NotImplementedException();
}

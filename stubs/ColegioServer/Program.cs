// Stand-in for the association's SQL Server (TDS on 127.0.0.1 over SQLite) and its SOAP
// services (Delegaciones.asmx, Asigna.asmx, the C# part's service); see README.
// Arguments: --data DIR (SQLite files), --scripts DIR (schema scripts), --tds-port N (1433),
// --urls URL (http://127.0.0.1:5080).
using ColegioServer.Sql;

var builder = WebApplication.CreateBuilder(args);
builder.WebHost.UseUrls(builder.Configuration["urls"] ?? "http://127.0.0.1:5080");
string data = builder.Configuration["data"] ?? Path.Combine(Directory.GetCurrentDirectory(), "data");
string scripts = builder.Configuration["scripts"] ?? Path.Combine(AppContext.BaseDirectory, "Database");
SqlEngine.Shared = new SqlEngine(data, scripts);
ColegioServer.Soap.SoapSetup.AddServices(builder.Services);

var app = builder.Build();
ColegioServer.Soap.SoapSetup.Map(app);
var tds = new ColegioServer.Tds.TdsServer(SqlEngine.Shared, int.Parse(builder.Configuration["tds-port"] ?? "1433"));
tds.Start();
app.Lifetime.ApplicationStopping.Register(tds.Stop);
app.Run();

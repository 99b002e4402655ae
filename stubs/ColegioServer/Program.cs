// Stand-in for the association's SQL Server (TDS on 127.0.0.1 over SQLite) and its SOAP
// services; see README.
var builder = WebApplication.CreateBuilder(args);
var app = builder.Build();
app.MapGet("/", () => "ColegioServer");
app.Run();

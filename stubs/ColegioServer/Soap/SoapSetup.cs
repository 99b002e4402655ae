// Part of the web services' stand-in: registers the SOAP endpoints (SoapCore).
namespace ColegioServer.Soap;

public static class SoapSetup
{
    public static void AddServices(IServiceCollection services) { }
    public static void Map(WebApplication app) { }
}

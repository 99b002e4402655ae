// Part of the web services' stand-in: registers the SOAP endpoints (SoapCore) at the paths of the
// association's ASMX services, document/literal, XmlSerializer.
using SoapCore;

namespace ColegioServer.Soap;

public static class SoapSetup
{
    public static void AddServices(IServiceCollection services)
    {
        services.AddSoapCore();
        services.AddSingleton<DelegacionesService>();
        services.AddSingleton<AsignaService>();
        services.AddSingleton<DelegacionesCsService>();
    }

    public static void Map(WebApplication app)
    {
        IApplicationBuilder builder = app;
        Endpoint<DelegacionesService>(builder, "/WSdelegaciones20/Delegaciones.asmx");
        Endpoint<AsignaService>(builder, "/AsignaNie/Asigna.asmx");
        Endpoint<DelegacionesCsService>(builder, "/WSdelegacionesCs/Delegaciones.asmx");
    }

    private static void Endpoint<T>(IApplicationBuilder builder, string path)
    {
        builder.UseSoapEndpoint<T>(options =>
        {
            options.Path = path;
            options.EncoderOptions = new[] { new SoapEncoderOptions() };
            options.SoapSerializer = SoapSerializer.XmlSerializer;
            options.CaseInsensitivePath = true;
        });
    }
}

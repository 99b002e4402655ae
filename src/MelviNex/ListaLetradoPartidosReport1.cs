namespace MelviNex
{
    // The list of a district's lawyers prints on the roster report's layout.
    public class ListaLetradoPartidosReport1 : ListasGuardias
    {
    }
}

using System.Drawing;
using System.Resources;

namespace MelviNex.Properties
{
    internal static class Resources
    {
        private static ResourceManager resourceManager;

        internal static ResourceManager ResourceManager
        {
            get
            {
                if (resourceManager == null)
                    resourceManager = new ResourceManager("MelviNex.Properties.Resources", typeof(Resources).Assembly);
                return resourceManager;
            }
        }

        internal static Bitmap cadiz => (Bitmap)ResourceManager.GetObject("cadiz");
    }
}

// Stand-in for DevExpress.Utils.PointFloat (DevExpress), used by the report stand-in's controls.
namespace DevExpress.Utils
{
    public struct PointFloat
    {
        public PointFloat(float x, float y) { X = x; Y = y; }
        public float X { get; set; }
        public float Y { get; set; }
    }
}

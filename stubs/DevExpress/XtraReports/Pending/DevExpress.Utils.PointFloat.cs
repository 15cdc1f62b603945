// Stand-in for DevExpress.Utils.PointFloat (DevExpress Utils), pending its owner's version (dx-forms).
namespace DevExpress.Utils
{
    public partial struct PointFloat
    {
        public PointFloat(float x, float y) { X = x; Y = y; }
        public float X { get; set; }
        public float Y { get; set; }
    }
}

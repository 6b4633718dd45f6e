// Part of the stand-in for DevExpress.Utils.AppearanceObject: the direction of
// the BackColor to BackColor2 gradient.
using System.Drawing.Drawing2D;

namespace DevExpress.Utils
{
    public partial class AppearanceObject
    {
        private LinearGradientMode _gradient = LinearGradientMode.Horizontal;
        public LinearGradientMode GradientMode { get => _gradient; set { _gradient = value; OnChanged(); } }
    }
}

/*
 * Named opaque colors, each built fresh from RGB values whenever read.
 */
using System.Drawing;

namespace WinFormComponent
{
    public struct CustomColor
    {
        public static Color DARK_GREEN
        {
            // The three-argument FromArgb sets alpha to 255.
            get { return Color.FromArgb(96, 81, 40); }
        }

        public static Color DARK_GREEN_CHOCO
        {
            get { return Color.FromArgb(36, 30, 15); }
        }

        public static Color WHITE_GREEN_CHOCO
        {
            get { return Color.FromArgb(105, 88, 44); }
        }
    }
}

/*
 * Compile-time constants: Win32 window-style values for extended-style calls, and pixel sizes for
 * the scroll-bar arrow's background square and arrow glyph.
 */
namespace WinFormComponent
{
    public struct ConstantClass
    {
        public const int DROP_SHADOW = 0x00020000;
        public const int GWL_EXSTYLE = -20;
        public const int WS_EX_CLIENTEDGE = 512;
        public const int ARROW_BACKGROUND_WIDTH = 21;
        public const int ARROW_BACKGROUND_HEIGTH = 21;
        public const int ARROW_WIDTH = 8;
        public const int ARROW_HEIGHT = 5;
    }
}

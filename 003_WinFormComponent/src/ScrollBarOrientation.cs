/*
 * Public choice of horizontal or vertical scroll bar, numbered zero and one.
 */
namespace WinFormComponent
{
    public enum ScrollBarOrientation
    {
        Horizontal = 0,
        Vertical = 1
    }
}

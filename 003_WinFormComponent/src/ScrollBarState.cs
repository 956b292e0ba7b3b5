/*
 * Internal scroll-bar states numbered 0 to 4, in the same order as each arrow button group.
 */
namespace WinFormComponent
{
    internal enum ScrollBarState
    {
        Normal = 0,
        Hot = 1,
        Active = 2,
        Pressed = 3,
        Disabled = 4
    }
}

/*
 * Up and down scroll-bar arrow button states, where each Down value equals its matching Up value
 * plus five.
 */
namespace WinFormComponent
{
    internal enum ScrollBarArrowButtonState
    {
        UpNormal = 0,
        UpHot = 1,
        UpActive = 2,
        UpPressed = 3,
        UpDisabled = 4,
        DownNormal = 5,
        DownHot = 6,
        DownActive = 7,
        DownPressed = 8,
        DownDisabled = 9
    }
}

/*
 * Public enumeration of the two window states, maximize and restore.
 */
namespace WinFormComponent.CaptionPanel
{
    public enum WinState
    {
        maximize,
        restore,
    }
}

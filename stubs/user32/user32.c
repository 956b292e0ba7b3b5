/* Stand-in for Windows' user32.dll, built into libuser32.so beside PhDirForm.exe, where Mono finds it
 * for "user32.dll": the two calls Form.vb makes to start dragging its borderless window. No window
 * manager is rebuilt here: the capture is reported released and the caption message is not acted on. */

int ReleaseCapture(void)
{
    return 1;
}

int SendMessage(void *hWnd, int msg, int wParam, int lParam)
{
    return 0;
}

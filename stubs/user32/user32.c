/* Stand-in for the Windows user32 DLL: only SetClipboardViewer, which the launcher calls at start.
   It answers 0, as Windows does when no other viewer is in the clipboard viewer chain. */
int SetClipboardViewer(int hwnd)
{
    (void)hwnd;
    return 0;
}

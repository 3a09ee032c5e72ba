/* Stand-in for the Windows desktop library user32.dll: the main window's NoneBorder sets a window
   style through SetWindowLong, which the X11 desktop under Mono does not have. It changes nothing. */
int SetWindowLong(void *hWnd, int nIndex, int dwNewLong) { return 0; }

/* Stand-in for the Windows user32.dll, which can't be had under Mono: only GetAsyncKeyState,
   which frmCareMain's idle-logout timer polls. No keyboard device is read here, so it reports
   no key as pressed; the timer still sees the mouse through Cursor.Position. */
short GetAsyncKeyState(int vKey) { (void)vKey; return 0; }

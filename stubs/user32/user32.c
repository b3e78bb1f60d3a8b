/* Stand-in for the two functions of Windows' user32.dll that SplashScreen1 declares, built into
   libuser32.so beside the program, where Mono looks for "user32.dll". No global hot key is to be
   had here, so both report failure (0) and SplashScreen1 keeps its tray icon shown. */
int RegisterHotKey(void *hwnd, int id, int modifiers, int vk) { return 0; }
int UnregisterHotKey(void *hwnd, int id) { return 0; }

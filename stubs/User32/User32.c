/* Stand-in for the hotkey calls of Windows' User32.dll (RegisterHotKey, UnregisterHotKey),
   which this machine lacks. Built as libUser32.dll.so beside the exe, where Mono looks for
   "User32.dll". Both calls succeed; nothing here ever delivers a hotkey. */
int RegisterHotKey(void *hwnd, int id, int modifiers, int vk) { return 1; }
int UnregisterHotKey(void *hwnd, int id) { return 1; }

/* Stand-in for Windows' User32.dll: the three functions the program declares, each answering as
   Windows does when there is nothing to do. dotnet build makes it libUser32.so beside the program. */

int SendMessageA(void *hwnd, int msg, int wParam, int lParam) { return 0; }

int ReleaseCapture(void) { return 1; }

int DestroyIcon(int hIcon) { return 1; }

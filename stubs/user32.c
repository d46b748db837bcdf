/* A plain stand-in for Windows' user32, which is not here: only the calls that diggSaver declares.
   Screen metrics come from the X display; there is no taskbar to find, no window is moved and
   no keyboard hook is really installed. Built into libuser32.so beside diggSaver.exe. */
#include <stdint.h>
#include <X11/Xlib.h>

#define SM_CXSCREEN 0
#define SM_CYSCREEN 1

int GetSystemMetrics(int nIndex)
{
    int value = 0;
    Display *display = XOpenDisplay(NULL);
    if (display == NULL)
        return 0;
    if (nIndex == SM_CXSCREEN)
        value = DisplayWidth(display, DefaultScreen(display));
    else if (nIndex == SM_CYSCREEN)
        value = DisplayHeight(display, DefaultScreen(display));
    XCloseDisplay(display);
    return value;
}

int FindWindowA(const char *lpClassName, const char *lpWindowName)
{
    return 0;
}

int SetWindowPos(void *hwnd, int hWndInsertAfter, int x, int y, int cx, int cy, int wFlags)
{
    return hwnd != NULL;
}

void *SetWindowsHookExA(int idHook, void *lpfn, void *hMod, int dwThreadId)
{
    return lpfn;
}

int UnhookWindowsHookEx(void *hHook)
{
    return 1;
}

intptr_t CallNextHookEx(void *hHook, int nCode, intptr_t wParam, void *lParam)
{
    return 0;
}

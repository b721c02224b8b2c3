/*
 * Stand-in for the user32.dll window functions that the program calls, built as libuser32.so:
 * webcam.vb's SendMessageA, SetWindowPos and DestroyWindow, and APICalls.vb's
 * SetForegroundWindow, ShowWindowAsync, IsIconic and FindWindowA. Mono has no Windows windows
 * to act on, so each call writes one line to standard error naming itself and its arguments,
 * and answers as Windows does for a window that is there and not minimised.
 */
#include <stdio.h>
#include <string.h>

/* The handle FindWindowA gives for the taskbar's window class. */
#define TASKBAR_WINDOW 0x10010

int SendMessageA(int hwnd, int message, int wparam, int lparam)
{
    fprintf(stderr, "user32: SendMessageA(hWnd=%d, Msg=0x%X, wParam=%d, lParam=%d)\n", hwnd, message, wparam, lparam);
    return 1;
}

int SetWindowPos(int hwnd, int after, int x, int y, int cx, int cy, int flags)
{
    fprintf(stderr, "user32: SetWindowPos(hWnd=%d, hWndInsertAfter=%d, X=%d, Y=%d, cx=%d, cy=%d, uFlags=0x%X)\n",
            hwnd, after, x, y, cx, cy, flags);
    return 1;
}

int DestroyWindow(int hwnd)
{
    fprintf(stderr, "user32: DestroyWindow(hWnd=%d)\n", hwnd);
    return 1;
}

int SetForegroundWindow(void *hwnd)
{
    fprintf(stderr, "user32: SetForegroundWindow(hWnd=%p)\n", hwnd);
    return 1;
}

int ShowWindowAsync(void *hwnd, int show)
{
    fprintf(stderr, "user32: ShowWindowAsync(hWnd=%p, nCmdShow=%d)\n", hwnd, show);
    return 1;
}

int IsIconic(void *hwnd)
{
    fprintf(stderr, "user32: IsIconic(hWnd=%p)\n", hwnd);
    return 0;
}

void *FindWindowA(const char *class_name, const char *window_name)
{
    fprintf(stderr, "user32: FindWindowA(lpClassName=%s, lpWindowName=%s)\n",
            class_name ? class_name : "NULL", window_name ? window_name : "NULL");
    return class_name && strcmp(class_name, "Shell_TrayWnd") == 0 ? (void *)TASKBAR_WINDOW : NULL;
}

/*
 * Stand-in for avicap32.dll, the Windows video capture library that webcam.vb calls, built as
 * libavicap32.so. There is no capture device here: capGetDriverDescriptionA names one stand-in
 * driver at index 0 and none after it, and capCreateCaptureWindowA hands out a window handle.
 * Each call writes one line to standard error naming itself and its arguments.
 */
#include <stdio.h>

static int windows_made;

int capGetDriverDescriptionA(short index, char *name, int name_size, char *version, int version_size)
{
    fprintf(stderr, "avicap32: capGetDriverDescriptionA(wDriverIndex=%d, cbName=%d, cbVer=%d)\n", index, name_size, version_size);
    if (index != 0)
        return 0;
    snprintf(name, name_size, "Stand-in capture driver");
    snprintf(version, version_size, "Version 1.0");
    return 1;
}

int capCreateCaptureWindowA(const char *window_name, int style, int x, int y, int width, short height, int parent, int id)
{
    fprintf(stderr, "avicap32: capCreateCaptureWindowA(lpszWindowName=%s, dwStyle=0x%X, x=%d, y=%d, nWidth=%d, nHeight=%d, hwndParent=%d, nID=%d)\n",
            window_name ? window_name : "NULL", style, x, y, width, height, parent, id);
    return 0x20000 + ++windows_made;
}

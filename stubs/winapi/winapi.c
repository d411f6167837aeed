/*
 * Stand-in for the Windows DLLs that VB学习助手 calls (user32, gdi32, kernel32), which do not exist
 * here. The program's App.config maps those DLL names to this library with <dllmap> entries.
 *
 * GetVolumeInformationA gives the serial number of the file system that holds the root it is
 * handed: a drive root such as "c:\" names the one root here, "/". The serial is statvfs's f_fsid.
 * CreateRoundRectRgn and SetWindowRgn are a plain stand-in for the window manager, which cannot
 * shape a window here: they hand back a nonzero region and success.
 */
#include <sys/statvfs.h>

int CreateRoundRectRgn(int x1, int y1, int x2, int y2, int w, int h)
{
    return 1;
}

int SetWindowRgn(int hwnd, int region, int redraw)
{
    return 1;
}

int GetVolumeInformationA(const char *root, char *volumeName, int volumeNameSize, int *serial,
                          int *maximumComponentLength, int *fileSystemFlags, char *fileSystemName,
                          int fileSystemNameSize)
{
    struct statvfs info;
    if (root[0] != '/')
        root = "/";
    if (statvfs(root, &info) != 0)
        return 0;
    *serial = (int)info.f_fsid;
    return 1;
}

/* Stand-in for the Windows 7 kernel32.dll that Form1.GetPath declares: built into libkernel32.so,
 * which Mono finds on LD_LIBRARY_PATH (stubs/windows builds it). Only GetWindowsDirectoryA. */
#include <stdlib.h>
#include <string.h>

/* The Windows folder is the environment variable windir, as Restore reads it. The Declare's nSize
 * and result are VB Long, 64 bits. Like Windows, a buffer too small gets nothing and the answer is
 * the size it needs. */
long long GetWindowsDirectoryA(char *buffer, long long size)
{
    const char *windir = getenv("windir");
    long long length;

    if (windir == NULL)
        return 0;
    length = (long long)strlen(windir);
    if (length + 1 > size)
        return length + 1;
    memcpy(buffer, windir, length + 1);
    return length;
}

/* Stand-in for the Windows 7 kernel32.dll that Form1.GetPath declares: built into libkernel32.so,
 * which Mono finds on LD_LIBRARY_PATH (stubs/windows builds it). Only GetWindowsDirectoryA. */
#include <stdlib.h>
#include <string.h>

/* The Windows folder is the environment variable windir, as Restore reads it. nSize and the result
 * are 32-bit UINT, as on Windows. Like Windows, a buffer too small gets nothing and the answer is
 * the size it needs. */
unsigned int GetWindowsDirectoryA(char *buffer, unsigned int size)
{
    const char *windir = getenv("windir");
    unsigned int length;

    if (windir == NULL)
        return 0;
    length = (unsigned int)strlen(windir);
    if (length + 1 > size)
        return length + 1;
    memcpy(buffer, windir, length + 1);
    return length;
}

/* Stand-in for the one Kernel32 function that the programs call (a Windows DLL):
 * GetVolumeInformationA answers with the serial of the file system that holds the given path,
 * taken from statvfs, and that file system's name limits. A drive letter such as "C:\" is read
 * as the root of this machine. Built as libKernel32.so beside the exes. */
#include <string.h>
#include <sys/statvfs.h>

int GetVolumeInformationA(const char *root, char *volumeName, int volumeNameSize,
                          unsigned int *serial, unsigned int *maxComponentLength,
                          unsigned int *flags, char *fileSystemName, int fileSystemNameSize)
{
    struct statvfs st;
    const char *path = root;
    if (path == NULL || (strlen(path) >= 2 && path[1] == ':'))
        path = "/";
    if (statvfs(path, &st) != 0)
        return 0;
    if (serial) *serial = (unsigned int)(st.f_fsid ^ (st.f_fsid >> 32));
    if (maxComponentLength) *maxComponentLength = (unsigned int)st.f_namemax;
    if (flags) *flags = 0;
    if (volumeName && volumeNameSize > 0) volumeName[0] = '\0';
    if (fileSystemName && fileSystemNameSize > 0) fileSystemName[0] = '\0';
    return 1;
}

/* Stand-in for kernel32's GetVolumeInformationA (the disk is a device that can't be had here).
   Built into libkernel32.so beside ObteRio.exe, which Mono loads for `Lib "kernel32"`.
   The serial number is the identifier of the file system that holds the root path, or of "/"
   when the root is not a path on this machine. */
#include <string.h>
#include <sys/statvfs.h>

int GetVolumeInformationA(const char *root, char *volumeName, int volumeNameSize,
                          unsigned int *serialNumber, unsigned int *maxComponentLength,
                          unsigned int *fileSystemFlags, char *fileSystemName, int fileSystemNameSize)
{
    struct statvfs info;
    if (root == NULL || statvfs(root, &info) != 0) {
        if (statvfs("/", &info) != 0)
            return 0;
    }
    if (serialNumber) *serialNumber = (unsigned int)info.f_fsid;
    if (maxComponentLength) *maxComponentLength = (unsigned int)info.f_namemax;
    if (fileSystemFlags) *fileSystemFlags = 0;
    if (volumeName && volumeNameSize > 0) volumeName[0] = '\0';
    if (fileSystemName && fileSystemNameSize > 0) fileSystemName[0] = '\0';
    return 1;
}

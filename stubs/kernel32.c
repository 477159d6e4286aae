/* Stand-in for the Windows call GetVolumeInformationA (kernel32), which
   NumSerieDisqueDur.RecupIdHdd declares: Mono loads this library as "kernel32".
   The volume serial is the file system id (statvfs f_fsid) of the given root
   path, or of "/" where that path does not exist. Nothing else is written. */
#include <sys/statvfs.h>

int GetVolumeInformationA(const char *lpRootPathName, char *lpVolumeNameBuffer, int nVolumeNameSize,
                          int *lpVolumeSerialNumber, int *lpMaximumComponentLength, int *lpFileSystemFlags,
                          char *lpFileSystemNameBuffer, int nFileSystemNameSize)
{
    struct statvfs fs;
    if (statvfs(lpRootPathName, &fs) != 0)
        statvfs("/", &fs);
    *lpVolumeSerialNumber = (int)fs.f_fsid;
    return 1;
}

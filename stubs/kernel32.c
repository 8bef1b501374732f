/*
 * Stand-in for the Windows kernel32 calls that mdlDelphi.FileAge makes (mdlWindows declares them),
 * for running the program under Mono on Linux, where Mono looks the DLL up as libkernel32.so.
 * It does the real work on this machine's files: a path may hold "\" for "/".
 */
#include <stdint.h>
#include <string.h>
#include <sys/stat.h>
#include <time.h>

typedef uint32_t DWORD;
typedef uint16_t WORD;
typedef void *HANDLE;

typedef struct {
    DWORD dwLowDateTime;
    DWORD dwHighDateTime;
} FILETIME;

typedef struct {
    DWORD dwFileAttributes;
    FILETIME ftCreationTime;
    FILETIME ftLastAccessTime;
    FILETIME ftLastWriteTime;
    DWORD nFileSizeHigh;
    DWORD nFileSizeLow;
    DWORD dwReserved0;
    DWORD dwReserved1;
    char cFileName[260];
    char cAlternateFileName[14];
} WIN32_FIND_DATAA;

#define INVALID_HANDLE_VALUE ((HANDLE)(intptr_t)-1)
#define FILE_ATTRIBUTE_DIRECTORY 0x10
#define FILE_ATTRIBUTE_NORMAL 0x80
/* seconds from 1601-01-01 to 1970-01-01, and FILETIME ticks (100 ns) a second */
#define EPOCH_DIFF 11644473600LL
#define TICKS 10000000LL

static FILETIME to_filetime(int64_t ticks)
{
    FILETIME ft;
    ft.dwLowDateTime = (DWORD)(ticks & 0xFFFFFFFF);
    ft.dwHighDateTime = (DWORD)((uint64_t)ticks >> 32);
    return ft;
}

static int64_t from_filetime(const FILETIME *ft)
{
    return (int64_t)(((uint64_t)ft->dwHighDateTime << 32) | ft->dwLowDateTime);
}

static FILETIME unix_to_filetime(struct timespec ts)
{
    return to_filetime((ts.tv_sec + EPOCH_DIFF) * TICKS + ts.tv_nsec / 100);
}

HANDLE FindFirstFileA(const char *lpFileName, WIN32_FIND_DATAA *lpFindFileData)
{
    char path[4096];
    struct stat st;
    const char *name;
    size_t i;

    if (lpFileName == NULL || strlen(lpFileName) >= sizeof(path))
        return INVALID_HANDLE_VALUE;
    for (i = 0; lpFileName[i] != '\0'; i++)
        path[i] = lpFileName[i] == '\\' ? '/' : lpFileName[i];
    path[i] = '\0';
    if (stat(path, &st) != 0)
        return INVALID_HANDLE_VALUE;

    memset(lpFindFileData, 0, sizeof(*lpFindFileData));
    lpFindFileData->dwFileAttributes = S_ISDIR(st.st_mode) ? FILE_ATTRIBUTE_DIRECTORY : FILE_ATTRIBUTE_NORMAL;
    lpFindFileData->ftCreationTime = unix_to_filetime(st.st_ctim);
    lpFindFileData->ftLastAccessTime = unix_to_filetime(st.st_atim);
    lpFindFileData->ftLastWriteTime = unix_to_filetime(st.st_mtim);
    lpFindFileData->nFileSizeHigh = (DWORD)((uint64_t)st.st_size >> 32);
    lpFindFileData->nFileSizeLow = (DWORD)(st.st_size & 0xFFFFFFFF);
    name = strrchr(path, '/');
    name = name ? name + 1 : path;
    strncpy(lpFindFileData->cFileName, name, sizeof(lpFindFileData->cFileName) - 1);
    /* nothing is kept open, so any handle but INVALID_HANDLE_VALUE will do */
    return (HANDLE)(intptr_t)1;
}

int FindClose(HANDLE hFindFile)
{
    (void)hFindFile;
    return 1;
}

int FileTimeToLocalFileTime(const FILETIME *lpFileTime, FILETIME *lpLocalFileTime)
{
    int64_t ticks = from_filetime(lpFileTime);
    time_t t = (time_t)(ticks / TICKS - EPOCH_DIFF);
    struct tm tm;

    if (localtime_r(&t, &tm) == NULL)
        return 0;
    *lpLocalFileTime = to_filetime(ticks + (int64_t)tm.tm_gmtoff * TICKS);
    return 1;
}

/* date: bits 15-9 year from 1980, 8-5 month, 4-0 day; time: 15-11 hour, 10-5 minute, 4-0 seconds / 2 */
int FileTimeToDosDateTime(const FILETIME *lpFileTime, WORD *lpFatDate, WORD *lpFatTime)
{
    time_t t = (time_t)(from_filetime(lpFileTime) / TICKS - EPOCH_DIFF);
    struct tm tm;

    if (gmtime_r(&t, &tm) == NULL || tm.tm_year < 80 || tm.tm_year > 207)
        return 0;
    *lpFatDate = (WORD)(((tm.tm_year - 80) << 9) | ((tm.tm_mon + 1) << 5) | tm.tm_mday);
    *lpFatTime = (WORD)((tm.tm_hour << 11) | (tm.tm_min << 5) | (tm.tm_sec / 2));
    return 1;
}

/*
 * Stand-in for the Windows shell32 call that mdlWL100FileIO.SaveConfigFile makes (SHFileOperation,
 * FO_COPY, to keep backup.ini), for running the program under Mono on Linux, where Mono looks the DLL
 * up as libshell32.so. It copies the file on this machine: a path may hold "\" for "/".
 * The structure is laid out as mdlWL100FileIO declares SHFILEOPSTRUCT.
 */
#include <fcntl.h>
#include <stdint.h>
#include <string.h>
#include <unistd.h>

typedef struct {
    void *hwnd;
    int32_t wFunc;
    const char *pFrom;
    const char *pTo;
    int32_t fFlags;
    int32_t fAnyOperationsAborted;
    void *hNameMappings;
    const char *lpszProgressTitle;
} SHFILEOPSTRUCTA;

#define FO_COPY 2

static int unix_path(const char *src, char *dst, size_t size)
{
    size_t i;
    if (src == NULL || strlen(src) >= size)
        return 0;
    for (i = 0; src[i] != '\0'; i++)
        dst[i] = src[i] == '\\' ? '/' : src[i];
    dst[i] = '\0';
    return 1;
}

/* Mono looks up the name as the Declare writes it, with no A. 0 when the first file of pFrom was
   copied to pTo, non-zero otherwise */
int SHFileOperation(SHFILEOPSTRUCTA *lpFileOp)
{
    char from[4096], to[4096], buf[65536];
    int in, out, ok = 1;
    ssize_t n;

    if (lpFileOp->wFunc != FO_COPY || !unix_path(lpFileOp->pFrom, from, sizeof(from)) ||
        !unix_path(lpFileOp->pTo, to, sizeof(to)))
        return 1;
    in = open(from, O_RDONLY);
    if (in < 0)
        return 2;
    out = open(to, O_WRONLY | O_CREAT | O_TRUNC, 0644);
    if (out < 0) {
        close(in);
        return 5;
    }
    while ((n = read(in, buf, sizeof(buf))) > 0)
        if (write(out, buf, (size_t)n) != n) {
            ok = 0;
            break;
        }
    if (n < 0)
        ok = 0;
    close(in);
    if (close(out) != 0)
        ok = 0;
    lpFileOp->fAnyOperationsAborted = 0;
    return ok ? 0 : 5;
}

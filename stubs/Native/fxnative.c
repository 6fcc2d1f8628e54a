/* Stand-in for the Win32 calls that the programs make to shut down or restart Windows:
 * user32 ExitWindowsEx, advapi32 OpenProcessToken / LookupPrivilegeValue /
 * AdjustTokenPrivileges and kernel32 GetCurrentProcess / CloseHandle. Reached through <dllmap>
 * in a program's App.config. Each call appends one line to the file named by FX_NATIVE_LOG
 * (default native_calls.log in the working folder) and reports success. Nothing is powered off. */
#include <stdio.h>
#include <stdlib.h>
#include <stdint.h>
#include <stdarg.h>

static void record(const char *fmt, ...)
{
    const char *name = getenv("FX_NATIVE_LOG");
    FILE *f = fopen(name && *name ? name : "native_calls.log", "a");
    va_list ap;
    if (!f) return;
    va_start(ap, fmt);
    vfprintf(f, fmt, ap);
    va_end(ap);
    fputc('\n', f);
    fclose(f);
}

int ExitWindowsEx(uint32_t uFlags, uint32_t dwReason)
{
    record("ExitWindowsEx uFlags=%u dwReason=%u", uFlags, dwReason);
    return 1;
}

void *GetCurrentProcess(void)
{
    record("GetCurrentProcess");
    return (void *)(intptr_t)-1;
}

int CloseHandle(void *h)
{
    record("CloseHandle handle=%ld", (long)(intptr_t)h);
    return 1;
}

int OpenProcessToken(void *process, uint32_t access, void **token)
{
    record("OpenProcessToken access=0x%x", access);
    if (token) *token = (void *)(intptr_t)0x70;
    return 1;
}

/* Mono looks the exact name up first (the declarations use CharSet Auto: UTF-8 on Unix). */
int LookupPrivilegeValue(const char *system, const char *name, int64_t *luid)
{
    record("LookupPrivilegeValue name=%s", name ? name : "");
    if (luid) *luid = 19; /* SE_SHUTDOWN_PRIVILEGE */
    return 1;
}

int AdjustTokenPrivileges(void *token, int disableAll, const void *newState, uint32_t length, void *previous, void *returnLength)
{
    const unsigned char *p = newState;
    int32_t count = 0, attributes = 0;
    int64_t luid = 0;
    if (p) { /* TOKEN_PRIVILEGES with one entry, Pack 1: count, LUID, attributes */
        count = *(const int32_t *)p;
        luid = *(const int64_t *)(p + 4);
        attributes = *(const int32_t *)(p + 12);
    }
    record("AdjustTokenPrivileges count=%d luid=%lld attributes=0x%x", count, (long long)luid, attributes);
    return 1;
}

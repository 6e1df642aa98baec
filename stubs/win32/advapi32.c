/* Stand-in for the registry functions of advapi32.dll that SymeTec declares. The registry is a
   folder tree: WIN32_REGISTRY names it, else $HOME/.win32-registry. HKEY_LOCAL_MACHINE is its
   folder HKEY_LOCAL_MACHINE, a key is a folder, and a value is a file that holds exactly the
   bytes set. */
#include <errno.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <unistd.h>

#define ERROR_SUCCESS 0
#define ERROR_FILE_NOT_FOUND 2
#define ERROR_INVALID_HANDLE 6
#define ERROR_MORE_DATA 234
#define REG_SZ 1
#define HKEY_LOCAL_MACHINE 0x80000002u
#define MAX_KEYS 256

static char *keys[MAX_KEYS]; /* handle n (from 1) is the folder keys[n - 1] */

static void root_of(char *out, size_t size, const char *hive)
{
    const char *root = getenv("WIN32_REGISTRY");
    if (root && *root)
        snprintf(out, size, "%s/%s", root, hive);
    else
        snprintf(out, size, "%s/.win32-registry/%s", getenv("HOME") ? getenv("HOME") : ".", hive);
}

/* The folder of an open or predefined key, or NULL. */
static const char *folder_of(unsigned int hKey, char *buf, size_t size)
{
    if (hKey == HKEY_LOCAL_MACHINE) {
        root_of(buf, size, "HKEY_LOCAL_MACHINE");
        return buf;
    }
    if (hKey >= 1 && hKey <= MAX_KEYS && keys[hKey - 1])
        return keys[hKey - 1];
    return NULL;
}

/* Joins a folder and a "\"-separated name into path. */
static void join(char *path, size_t size, const char *folder, const char *name)
{
    size_t n;
    snprintf(path, size, "%s/%s", folder, name ? name : "");
    for (n = strlen(folder); path[n]; n++)
        if (path[n] == '\\')
            path[n] = '/';
}

int RegOpenKeyA(unsigned int hKey, const char *lpSubKey, unsigned int *phkResult)
{
    char buf[4096], path[4096];
    struct stat st;
    int i;
    const char *folder = folder_of(hKey, buf, sizeof buf);
    if (!folder)
        return ERROR_INVALID_HANDLE;
    join(path, sizeof path, folder, lpSubKey);
    if (stat(path, &st) != 0 || !S_ISDIR(st.st_mode))
        return ERROR_FILE_NOT_FOUND;
    for (i = 0; i < MAX_KEYS; i++)
        if (!keys[i]) {
            keys[i] = strdup(path);
            *phkResult = (unsigned int)(i + 1);
            return ERROR_SUCCESS;
        }
    return ERROR_INVALID_HANDLE;
}

int RegQueryValueExA(unsigned int hKey, const char *lpValueName, unsigned int *lpReserved,
                     unsigned int *lpType, unsigned char *lpData, unsigned int *lpcbData)
{
    char buf[4096], path[4096];
    unsigned char data[65536];
    size_t len;
    FILE *f;
    const char *folder = folder_of(hKey, buf, sizeof buf);
    (void)lpReserved;
    if (!folder)
        return ERROR_INVALID_HANDLE;
    join(path, sizeof path, folder, lpValueName);
    f = fopen(path, "rb");
    if (!f)
        return ERROR_FILE_NOT_FOUND;
    len = fread(data, 1, sizeof data, f);
    fclose(f);
    if (lpType)
        *lpType = REG_SZ;
    if (lpData && lpcbData && len > *lpcbData) {
        *lpcbData = (unsigned int)len;
        return ERROR_MORE_DATA;
    }
    if (lpData)
        memcpy(lpData, data, len);
    if (lpcbData)
        *lpcbData = (unsigned int)len;
    return ERROR_SUCCESS;
}

int RegSetValueExA(unsigned int hKey, const char *lpValueName, unsigned int Reserved,
                   unsigned int dwType, const unsigned char *lpData, unsigned int cbData)
{
    char buf[4096], path[4096];
    FILE *f;
    const char *folder = folder_of(hKey, buf, sizeof buf);
    (void)Reserved;
    (void)dwType;
    if (!folder)
        return ERROR_INVALID_HANDLE;
    join(path, sizeof path, folder, lpValueName);
    f = fopen(path, "wb");
    if (!f)
        return ERROR_FILE_NOT_FOUND;
    fwrite(lpData, 1, cbData, f);
    fclose(f);
    return ERROR_SUCCESS;
}

int RegCloseKey(unsigned int hKey)
{
    if (hKey < 1 || hKey > MAX_KEYS || !keys[hKey - 1])
        return ERROR_INVALID_HANDLE;
    free(keys[hKey - 1]);
    keys[hKey - 1] = NULL;
    return ERROR_SUCCESS;
}

int RegDeleteValueA(unsigned int hKey, const char *lpValueName)
{
    char buf[4096], path[4096];
    const char *folder = folder_of(hKey, buf, sizeof buf);
    if (!folder)
        return ERROR_INVALID_HANDLE;
    join(path, sizeof path, folder, lpValueName);
    return unlink(path) == 0 ? ERROR_SUCCESS : ERROR_FILE_NOT_FOUND;
}

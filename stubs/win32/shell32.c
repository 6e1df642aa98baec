/* Stand-in for the shell's folder picker (shell32.dll), which is not rebuilt: SHBrowseForFolderA
   answers with the folder that WIN32_BROWSE_FOLDER names, or 0 (Cancel) when that is unset. The
   item list it hands out is a handle that CoTaskMemFree (ole32 stand-in) frees. */
#include <stdlib.h>
#include <string.h>

#define MAX_ITEMS 64

static char *items[MAX_ITEMS];

unsigned int SHBrowseForFolderA(void *lpbi)
{
    const char *folder = getenv("WIN32_BROWSE_FOLDER");
    int i;
    (void)lpbi;
    if (!folder)
        return 0;
    for (i = 0; i < MAX_ITEMS; i++)
        if (!items[i]) {
            items[i] = strdup(folder);
            return (unsigned int)(i + 1);
        }
    return 0;
}

int SHGetPathFromIDListA(unsigned int pidl, char *pszPath)
{
    if (pidl < 1 || pidl > MAX_ITEMS || !items[pidl - 1])
        return 0;
    strncpy(pszPath, items[pidl - 1], 259);
    pszPath[259] = 0;
    return 1;
}

/* Frees an item list handed out above; called by the ole32 stand-in's CoTaskMemFree. */
void shell32_free_item(unsigned int pidl)
{
    if (pidl >= 1 && pidl <= MAX_ITEMS) {
        free(items[pidl - 1]);
        items[pidl - 1] = NULL;
    }
}

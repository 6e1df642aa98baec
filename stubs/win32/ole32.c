/* Stand-in for ole32.dll's CoTaskMemFree: frees what the shell32 stand-in's SHBrowseForFolderA
   handed out. */
void shell32_free_item(unsigned int pidl);

void CoTaskMemFree(unsigned int pv)
{
    shell32_free_item(pv);
}

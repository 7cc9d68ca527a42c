/* Stand-in for the Windows shell's Shlwapi.dll under Mono: SHAutoComplete, which Form1_Load calls to
   turn on path completion in txtPath. There is no such shell service here, so it does nothing and
   returns 0 (S_OK). Built into libShlwapi.so beside the program by src/SearchByDrawing.vbproj. */
int SHAutoComplete(void *hWndEdit, unsigned int dwFlags)
{
    return 0;
}

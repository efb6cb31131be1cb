/* Stand-in for Windows' kernel32.dll, for running File Splitter under Mono on Linux.
   It holds only SetProcessWorkingSetSize, which Main_Load calls to trim the program's memory:
   here that trims the process heap with malloc_trim. src/App.config maps kernel32.dll to it. */
#include <malloc.h>

int SetProcessWorkingSetSize(void *process, int minimum, int maximum)
{
    malloc_trim(0);
    return 1;
}

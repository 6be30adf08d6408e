/* Stand-in for the Windows shell (shell32.dll), which this machine lacks: Mono finds it as
   libshell32.so on LD_LIBRARY_PATH. ShellExecuteA opens nothing; it prints the verb and the
   file or URL that it is asked to open, and answers success (a value above 32). */
#include <stdio.h>

int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters,
                  const char *directory, int show)
{
    printf("ShellExecute %s %s\n", operation ? operation : "", file ? file : "");
    fflush(stdout);
    return 42;
}

/* Stand-in for the Windows shell (shell32.dll), which this machine lacks: Mono finds it as
   libshell32.so on LD_LIBRARY_PATH. ShellExecuteA opens nothing; it prints the verb and the
   file or URL that it is asked to open (and appends the same line to the file named by
   SHELLEXECUTE_LOG, when set), and answers success (a value above 32). */
#include <stdio.h>
#include <stdlib.h>

int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters,
                  const char *directory, int show)
{
    const char *log = getenv("SHELLEXECUTE_LOG");
    FILE *out = log ? fopen(log, "a") : NULL;
    printf("ShellExecute %s %s\n", operation ? operation : "", file ? file : "");
    fflush(stdout);
    if (out) {
        fprintf(out, "ShellExecute %s %s\n", operation ? operation : "", file ? file : "");
        fclose(out);
    }
    return 42;
}

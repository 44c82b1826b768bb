/* Stand-in for Windows' Shell32 ShellExecuteA, built as libShell32.so: starts lpFile from PATH
 * with its parameters and answers as Windows does, over 32 when it started, 2 (file not found)
 * when it could not. */
#include <spawn.h>

extern char **environ;

int ShellExecuteA(int hWnd, const char *lpOperation, const char *lpFile, const char *lpParameters,
                  const char *lpDirectory, int nShowCmd)
{
    char *argv[] = { (char *)lpFile, lpParameters && *lpParameters ? (char *)lpParameters : NULL, NULL };
    pid_t pid;
    return posix_spawnp(&pid, lpFile, NULL, NULL, argv, environ) == 0 ? 42 : 2;
}

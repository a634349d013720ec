/*
 * STAND-IN for ShellExecute in shell32.dll, the Windows shell, which this machine does not have.
 * Mono looks for "shell32.dll" as libshell32.so beside the program. ShellExecuteA opens the file or
 * the address with the desktop's opener (xdg-open) and answers as ShellExecute does: above 32 when
 * the opener was started, below 32 when not (2 for a file that does not exist, 31 when no opener
 * could be started). The program's backslashes are read as path separators.
 */
#include <spawn.h>
#include <string.h>
#include <unistd.h>

extern char **environ;

int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters,
                  const char *directory, int show)
{
    char target[4096];
    char *argv[] = { "xdg-open", target, NULL };
    char *c;
    pid_t pid;

    if (file == NULL || strlen(file) >= sizeof target)
        return 2;
    strcpy(target, file);
    if (strstr(target, "://") == NULL) {
        for (c = target; *c; c++)
            if (*c == '\\')
                *c = '/';
        if (access(target, F_OK) != 0)
            return 2;
    }
    if (posix_spawnp(&pid, "xdg-open", NULL, NULL, argv, environ) != 0)
        return 31;
    return 42;
}

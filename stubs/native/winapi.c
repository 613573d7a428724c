/* Stand-in for the three Windows DLL functions the program declares: kernel32 Sleep,
 * shell32 ShellExecuteA and user32 GetDesktopWindow. The program's App.config maps those
 * DLLs to this library under Mono. */
#include <spawn.h>
#include <stdlib.h>
#include <string.h>
#include <sys/wait.h>
#include <time.h>
#include <unistd.h>

extern char **environ;

void Sleep(int milliseconds)
{
    struct timespec wait = { milliseconds / 1000, (long)(milliseconds % 1000) * 1000000L };
    nanosleep(&wait, 0);
}

int GetDesktopWindow(void)
{
    return 0;
}

/* Opens the file with xdg-open, its backslashes read as slashes. Returns 33 when it started,
 * 2 (file not found) when the file is missing, 31 (no association) when xdg-open can't be
 * started. */
int ShellExecuteA(int hwnd, const char *operation, const char *file, const char *parameters,
                  const char *directory, int show)
{
    pid_t pid;
    char *path = strdup(file ? file : "");
    char *argv[] = { "xdg-open", path, 0 };
    int result = 33;
    for (char *c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (access(path, F_OK) != 0)
        result = 2;
    else if (posix_spawnp(&pid, "xdg-open", 0, 0, argv, environ) != 0)
        result = 31;
    free(path);
    return result;
}

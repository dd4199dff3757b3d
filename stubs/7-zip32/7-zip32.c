/*
 * Stand-in for the Windows-only 7-zip32.dll that 001_Update's Zip class calls.
 * It exports the four functions Zip.vb uses and hands the real work on to Debian's
 * 7z program (p7zip-full): the command line Zip builds ("x -hide <archive> <dir\> *")
 * is read, its backslashes turned into slashes, and run as "7z x -y -o<dir> <archive>".
 */
#include <stdlib.h>
#include <string.h>
#include <spawn.h>
#include <sys/wait.h>
#include <fcntl.h>
#include <unistd.h>

extern char **environ;
static int running;

/* Runs 7z with the given arguments, its output thrown away; gives its exit code. */
static int run7z(char *const argv[])
{
    posix_spawn_file_actions_t fa;
    pid_t pid;
    int status = -1;
    posix_spawn_file_actions_init(&fa);
    posix_spawn_file_actions_addopen(&fa, 1, "/dev/null", O_WRONLY, 0);
    posix_spawn_file_actions_addopen(&fa, 2, "/dev/null", O_WRONLY, 0);
    running = 1;
    if (posix_spawnp(&pid, "7z", &fa, NULL, argv, environ) == 0)
        waitpid(pid, &status, 0);
    running = 0;
    posix_spawn_file_actions_destroy(&fa);
    return WIFEXITED(status) ? WEXITSTATUS(status) : -1;
}

static void slashes(char *s)
{
    for (; *s; s++)
        if (*s == '\\') *s = '/';
}

/* Splits a command line on blanks, keeping quoted words whole. */
static int split(char *line, char **words, int max)
{
    int n = 0;
    while (*line && n < max) {
        while (*line == ' ') line++;
        if (!*line) break;
        if (*line == '"') {
            words[n++] = ++line;
            while (*line && *line != '"') line++;
        } else {
            words[n++] = line;
            while (*line && *line != ' ') line++;
        }
        if (*line) *line++ = '\0';
    }
    return n;
}

unsigned short SevenZipGetVersion(void) { return 920; }

int SevenZipGetRunning(void) { return running; }

int SevenZipCheckArchive(const char *fileName, int mode)
{
    char path[4096];
    (void)mode;
    strncpy(path, fileName, sizeof path - 1);
    path[sizeof path - 1] = '\0';
    slashes(path);
    char *argv[] = { "7z", "t", path, NULL };
    return run7z(argv) == 0;
}

int SevenZip(int hwnd, const char *cmdLine, char *output, int size)
{
    char line[8192], out[4200], *words[16], *archive = NULL, *dir = NULL;
    int n, i;
    (void)hwnd; (void)output; (void)size;
    strncpy(line, cmdLine, sizeof line - 1);
    line[sizeof line - 1] = '\0';
    slashes(line);
    n = split(line, words, 16);
    if (n < 2 || strcmp(words[0], "x") != 0) return 1;
    for (i = 1; i < n; i++) {
        if (words[i][0] == '-' || strcmp(words[i], "*") == 0) continue;
        if (!archive) archive = words[i];
        else if (!dir) dir = words[i];
    }
    if (!archive) return 1;
    strcpy(out, "-o");
    strncat(out, dir ? dir : ".", sizeof out - 3);
    char *argv[] = { "7z", "x", "-y", out, archive, NULL };
    return run7z(argv);
}

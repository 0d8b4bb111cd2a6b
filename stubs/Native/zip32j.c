/* Stand-in for Zip32j.dll (the Info-ZIP zip DLL, Japanese edition) under Mono on Linux.
 * Zip(hWnd, szCmdLine, szOutput, dwSize) takes a zip command line ("-rq "out.zip" "a.csv"":
 * options, the archive, then files or wildcards). The line is split like a command line
 * (double quotes group), backslashes become slashes, wildcards are expanded, and the zip
 * program (Debian package zip) makes the archive. Returns zip's exit code: 0 on success.
 * szOutput is left untouched. Built as libZip32j.so and ZIP32J.DLL (the callers check that
 * file beside the program). */
#include <glob.h>
#include <spawn.h>
#include <stdlib.h>
#include <string.h>
#include <sys/wait.h>
#include "vbstr.h"

extern char **environ;

int Zip(int hWnd, const char *cmd, char *output, int size)
{
    if (!cmd) return -1;
    char *s = strdup(cmd), *w = s, *p = s;
    char **argv = calloc(strlen(cmd) + 2, sizeof(char *));
    int argc = 0, archive = 0;
    glob_t g; memset(&g, 0, sizeof g);
    argv[argc++] = "zip";
    while (*p) {
        while (*p == ' ' || *p == '\t') p++;
        if (!*p) break;
        char *a = w; int quoted = 0;
        while (*p && (quoted || (*p != ' ' && *p != '\t'))) {
            if (*p == '"') { quoted = !quoted; p++; continue; }
            *w++ = *p == '\\' ? '/' : *p; p++;
        }
        if (*p) p++;
        *w++ = 0;
        if (*a != '-' && archive++ && strpbrk(a, "*?[") && glob(a, g.gl_pathc ? GLOB_APPEND : 0, NULL, &g) == 0)
            continue;                           /* a file pattern that matched: its files go last */
        argv[argc++] = a;
    }
    char **all = calloc(argc + g.gl_pathc + 1, sizeof(char *));
    memcpy(all, argv, argc * sizeof(char *));
    for (size_t i = 0; i < g.gl_pathc; i++) all[argc + i] = g.gl_pathv[i];
    pid_t pid; int st = -1;
    if (posix_spawnp(&pid, "zip", NULL, NULL, all, environ) == 0 && waitpid(pid, &st, 0) == pid)
        st = WIFEXITED(st) ? WEXITSTATUS(st) : -1;
    else st = -1;
    globfree(&g); free(all); free(argv); free(s);
    vbbyrefstr((char *)cmd); vbbyrefstr(output);
    return st;
}

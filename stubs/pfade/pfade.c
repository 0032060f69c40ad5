/*
 * STAND-IN for the Windows file-name rule that a backslash separates folders, in libgdiplus.
 * The program builds its picture paths with backslashes ("Katalog\" & ...). MONO_IOMAP=all maps
 * them for Mono's own file calls, but Image.FromFile and Image.Save hand the name to libgdiplus,
 * which opens it with fopen. Loaded with LD_PRELOAD (README, .ci/run), this fopen turns the
 * backslashes into slashes and hands on to the C library's fopen.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

FILE *fopen(const char *path, const char *mode)
{
    static FILE *(*c_fopen)(const char *, const char *);
    char *mapped;
    char *c;
    FILE *file;

    if (c_fopen == NULL)
        c_fopen = (FILE *(*)(const char *, const char *)) dlsym(RTLD_NEXT, "fopen");
    if (path == NULL || strchr(path, '\\') == NULL)
        return c_fopen(path, mode);
    mapped = strdup(path);
    if (mapped == NULL)
        return c_fopen(path, mode);
    for (c = mapped; *c; c++)
        if (*c == '\\')
            *c = '/';
    file = c_fopen(mapped, mode);
    free(mapped);
    return file;
}

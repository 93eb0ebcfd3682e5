/*
 * Stand-in for the one kernel32 call NJA01 makes (Common.vb, GetPrinter): GetProfileStringA, which on
 * Windows reads an entry of win.ini, here [windows] device = "printer,driver,port" for the default
 * printer. This stand-in reads the win.ini that lies beside it (shipped in stubs/), else gives the
 * default. Built as libkernel32.so by src/NJA01.vbproj.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <string.h>
#include <strings.h>

static void copy_out(char *buffer, int size, const char *value)
{
    if (size <= 0)
        return;
    strncpy(buffer, value, size - 1);
    buffer[size - 1] = '\0';
}

int GetProfileStringA(const char *section, const char *key, const char *def, char *buffer, int size)
{
    Dl_info self;
    char path[4096], line[1024], *slash, *eq, *end;
    int in_section = 0;
    FILE *ini = NULL;

    if (dladdr((void *)GetProfileStringA, &self) && strlen(self.dli_fname) < sizeof path - 8) {
        strcpy(path, self.dli_fname);
        slash = strrchr(path, '/');
        strcpy(slash != NULL ? slash + 1 : path, "win.ini");
        ini = fopen(path, "r");
    }
    while (ini != NULL && fgets(line, sizeof line, ini) != NULL) {
        line[strcspn(line, "\r\n")] = '\0';
        if (line[0] == '[') {
            end = strchr(line, ']');
            in_section = end != NULL && (size_t)(end - line - 1) == strlen(section)
                         && strncasecmp(line + 1, section, end - line - 1) == 0;
        } else if (in_section && (eq = strchr(line, '=')) != NULL) {
            *eq = '\0';
            end = eq;
            while (end > line && end[-1] == ' ')
                *--end = '\0';
            if (strcasecmp(line, key) == 0) {
                for (eq++; *eq == ' '; eq++)
                    ;
                copy_out(buffer, size, eq);
                fclose(ini);
                return (int)strlen(buffer);
            }
        }
    }
    if (ini != NULL)
        fclose(ini);
    copy_out(buffer, size, def);
    return (int)strlen(buffer);
}

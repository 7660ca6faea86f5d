/* Stand-in for the Windows DLL kernel32.dll: GetPrivateProfileStringA and
   WritePrivateProfileStringA read and write a real INI file ([section], key=value). */
#include <stdio.h>
#include <string.h>
#include <strings.h>

/* Fills buf with the value of key in section, or with def; returns its length. */
int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buf, int size, const char *file)
{
    char line[4096], *v, *e;
    int in = 0, n;
    FILE *f = fopen(file, "r");
    snprintf(buf, size, "%s", def ? def : "");
    while (f && fgets(line, sizeof line, f)) {
        line[strcspn(line, "\r\n")] = 0;
        if (line[0] == '[') {
            e = strchr(line, ']');
            if (e) *e = 0;
            in = strcasecmp(line + 1, section) == 0;
        } else if (in && (v = strchr(line, '='))) {
            for (e = v; e > line && e[-1] == ' '; e--);
            *e = 0;
            if (strcasecmp(line, key) == 0) {
                snprintf(buf, size, "%s", v + 1 + strspn(v + 1, " "));
                break;
            }
        }
    }
    if (f) fclose(f);
    n = strlen(buf);
    return n;
}

/* Sets key=value in section (adding the section or key where missing); a NULL value removes the key. */
int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    char line[4096], name[4096], *v;
    char out[65536] = "";
    int in = 0, done = 0, len = 0;
    FILE *f = fopen(file, "r");
    while (f && fgets(line, sizeof line, f)) {
        line[strcspn(line, "\r\n")] = 0;
        if (line[0] == '[') {
            if (in && !done && value) len += snprintf(out + len, sizeof out - len, "%s=%s\n", key, value), done = 1;
            snprintf(name, sizeof name, "%s", line + 1);
            name[strcspn(name, "]")] = 0;
            in = strcasecmp(name, section) == 0;
        } else if (in && key && (v = strchr(line, '=')) && strncasecmp(line, key, v - line) == 0 && strlen(key) == (size_t)(v - line)) {
            if (value && !done) len += snprintf(out + len, sizeof out - len, "%s=%s\n", key, value);
            done = 1;
            continue;
        }
        len += snprintf(out + len, sizeof out - len, "%s\n", line);
    }
    if (f) fclose(f);
    if (!done && value) {
        if (!in) len += snprintf(out + len, sizeof out - len, "[%s]\n", section);
        len += snprintf(out + len, sizeof out - len, "%s=%s\n", key, value);
    }
    if (!(f = fopen(file, "w"))) return 0;
    fputs(out, f);
    fclose(f);
    return 1;
}

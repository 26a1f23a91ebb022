/* Stand-in for tpth.dll, the native PDF-to-HTML engine, which cannot be had here.
 * PDF_to_HTML_VB6 hands the conversion to poppler-utils' pdftohtml: one HTML document at outFile,
 * its page images in "<outFile without .html>_files", linked as <img src="<name>_files\...">.
 * Paths arrive Windows-style; \ is read as /. A failed conversion leaves no outFile. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/wait.h>
#include <unistd.h>

static void slashes(char *p) { for (; *p; p++) if (*p == '\\') *p = '/'; }

static char *read_all(const char *path) {
    FILE *f = fopen(path, "rb");
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    long n = ftell(f);
    rewind(f);
    char *s = malloc(n + 1);
    s[fread(s, 1, n, f)] = 0;
    fclose(f);
    return s;
}

/* Writes html to out with each <img ...src="X"...> written as <img src="<name>_files\X" ...>. */
static int write_linked(const char *html, const char *out, const char *name) {
    FILE *f = fopen(out, "wb");
    if (!f) return -1;
    const char *p = html, *img;
    while ((img = strstr(p, "<img ")) != NULL) {
        const char *end = strchr(img, '>'), *src = strstr(img, "src=\"");
        if (!end || !src || src > end) { fwrite(p, 1, img + 5 - p, f); p = img + 5; continue; }
        const char *val = src + 5, *close = strchr(val, '"');
        fwrite(p, 1, img - p, f);
        fprintf(f, "<img src=\"%s_files\\%.*s\" ", name, (int)(close - val), val);
        fwrite(img + 5, 1, src - img - 5, f);
        p = close + 1;
    }
    fputs(p, f);
    return fclose(f);
}

void PDF_to_HTML_VB6(char *inFile, char *outFile) {
    char in[4096], out[4096], folder[4096], base[4096], made[4200];
    snprintf(in, sizeof in, "%s", inFile);
    snprintf(out, sizeof out, "%s", outFile);
    slashes(in);
    slashes(out);

    /* folder = outFile without .html, plus _files; name = its file name without .html */
    snprintf(folder, sizeof folder, "%s", out);
    char *dot = strrchr(folder, '.');
    if (dot && strcmp(dot, ".html") == 0) *dot = 0;
    char *slash = strrchr(folder, '/');
    const char *name = slash ? slash + 1 : folder;
    snprintf(base, sizeof base, "%s_files/%s", folder, name);
    strncat(folder, "_files", sizeof folder - strlen(folder) - 1);
    mkdir(folder, 0755);

    pid_t pid = fork();
    if (pid == 0) {
        execlp("pdftohtml", "pdftohtml", "-s", "-noframes", "-q", in, base, (char *)NULL);
        _exit(127);
    }
    int status = -1;
    if (pid > 0) waitpid(pid, &status, 0);

    snprintf(made, sizeof made, "%s.html", base);
    char *html = status == 0 ? read_all(made) : NULL;
    if (html) {
        const char *n = strrchr(base, '/') + 1;
        if (write_linked(html, out, n) != 0) remove(out);
        free(html);
    } else rmdir(folder);
    remove(made);
}

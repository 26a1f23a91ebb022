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
    char in[4096], out[4096], stem[4096], folder[4200], base[8400], made[8500];
    snprintf(in, sizeof in, "%s", inFile);
    snprintf(out, sizeof out, "%s", outFile);
    slashes(in);
    slashes(out);

    /* stem = outFile without .html, name = its file name; pdftohtml writes <stem>_files/<name>.html */
    snprintf(stem, sizeof stem, "%s", out);
    char *dot = strrchr(stem, '.');
    if (dot && strcmp(dot, ".html") == 0) *dot = 0;
    char *slash = strrchr(stem, '/');
    const char *name = slash ? slash + 1 : stem;
    snprintf(folder, sizeof folder, "%s_files", stem);
    snprintf(base, sizeof base, "%s/%s", folder, name);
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
        if (write_linked(html, out, name) != 0) remove(out);
        free(html);
    } else rmdir(folder);
    remove(made);
}

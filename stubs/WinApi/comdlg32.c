/* Stand-in for the Windows DLL comdlg32.dll: GetOpenFileNameA and GetSaveFileNameA show a real
   file dialog through `zenity --file-selection` and fill the OPENFILENAME that cFileDialog passes. */
#include <stdio.h>
#include <string.h>
#include <unistd.h>
#include <sys/wait.h>

/* cFileDialog's Structure OPENFILENAME as marshalled: 32-bit Integers, ANSI string pointers. */
typedef struct {
    int nStructSize, hwndOwner, hInstance;
    char *sFilter, *sCustomFilter;
    int nMaxCustFilter, nFilterIndex;
    char *sFile;
    int nMaxFile;
    char *sFileTitle;
    int nMaxTitle;
    char *sInitialDir, *sDialogTitle;
    int flags;
    short nFileOffset, nFileExtension;
    char *sDefFileExt;
    int nCustData, fnHook;
    char *sTemplateName;
} OPENFILENAME;

static int run_dialog(OPENFILENAME *ofn, int save)
{
    char *argv[64], args[64][1024], path[4096] = "", *p, *q, *slash, *dot;
    int n = 0, a = 0, fd[2], status, len = 0, r;
    pid_t pid;
    argv[n++] = "zenity";
    argv[n++] = "--file-selection";
    if (save) argv[n++] = "--save";
    if (ofn->sDialogTitle && *ofn->sDialogTitle)
        snprintf(argv[n++] = args[a++], 1024, "--title=%s", ofn->sDialogTitle);
    if (ofn->sFile && *ofn->sFile)
        snprintf(argv[n++] = args[a++], 1024, "--filename=%s", ofn->sFile);
    else if (ofn->sInitialDir && *ofn->sInitialDir)
        snprintf(argv[n++] = args[a++], 1024, "--filename=%s/", ofn->sInitialDir);
    /* The filter is "Name\0*.a;*.b\0...\0\0"; zenity wants "Name | *.a *.b". Mono passes the
       string only up to its first null, so there the dialog shows every file. */
    for (p = ofn->sFilter; p && *p && *(q = p + strlen(p) + 1) && n < 60; p = q + strlen(q) + 1) {
        snprintf(argv[n++] = args[a], 1024, "--file-filter=%s | %s", p, q);
        for (char *s = args[a++]; *s; s++) if (*s == ';') *s = ' ';
    }
    argv[n] = NULL;
    if (pipe(fd) || (pid = fork()) < 0) return 0;
    if (pid == 0) {
        dup2(fd[1], 1);
        close(fd[0]);
        execvp("zenity", argv);
        _exit(127);
    }
    close(fd[1]);
    while ((r = read(fd[0], path + len, sizeof path - 1 - len)) > 0) len += r;
    close(fd[0]);
    waitpid(pid, &status, 0);
    path[strcspn(path, "\n")] = 0;
    if (!WIFEXITED(status) || WEXITSTATUS(status) != 0 || !*path) return 0;   /* cancel */
    snprintf(ofn->sFile, ofn->nMaxFile, "%s", path);
    slash = strrchr(path, '/');
    dot = strrchr(path, '.');
    ofn->nFileOffset = slash ? slash - path + 1 : 0;
    ofn->nFileExtension = dot > slash ? dot - path + 1 : 0;
    if (ofn->sFileTitle && ofn->nMaxTitle > 0)
        snprintf(ofn->sFileTitle, ofn->nMaxTitle, "%s", path + ofn->nFileOffset);
    return 1;
}

int GetOpenFileNameA(OPENFILENAME *ofn) { return run_dialog(ofn, 0); }
int GetSaveFileNameA(OPENFILENAME *ofn) { return run_dialog(ofn, 1); }

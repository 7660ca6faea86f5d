/* Stand-in for the Windows DLL lpac_codec_api.dll (the LPAC codec, which nothing served provides):
   EncodeWaveFile and DecodePacFile copy the input file to the output and return 0, success. */
#include <stdio.h>

/* The program joins its paths with "\": open the file such a path means here. */
static FILE *open_path(const char *path, const char *mode)
{
    char p[4096], *c;
    snprintf(p, sizeof p, "%s", path);
    for (c = p; *c; c++) if (*c == '\\') *c = '/';
    return fopen(p, mode);
}

static long long copy_file(const char *in, const char *out)
{
    char buf[65536];
    size_t n;
    FILE *fi = open_path(in, "rb"), *fo;
    if (!fi) return 2;   /* file open failed (enFileOpenFailed) */
    if (!(fo = open_path(out, "wb"))) { fclose(fi); return 2; }
    while ((n = fread(buf, 1, sizeof buf, fi)) > 0) fwrite(buf, 1, n, fo);
    fclose(fi);
    fclose(fo);
    return 0;
}

long long EncodeWaveFile(const char *in, const char *out, int version, int mode, int joint, long long ra)
{
    return copy_file(in, out);
}

long long DecodePacFile(const char *in, const char *out)
{
    return copy_file(in, out) ? 4 : 0;   /* deFileOpenFailed = 4 */
}

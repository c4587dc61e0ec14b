/* STAND-IN for Windows' winmm.dll (MCI), mapped in by the dllmap of JaldaLia.exe.config. It answers the MCI
   strings JaldaLia's recording sends (open, set, record, stop, save, close). There is no microphone here:
   "save" writes a WAV of silence (44100 Hz, 16 bit, stereo) as long as the recording ran. */
#include <stdint.h>
#include <stdio.h>
#include <string.h>
#include <time.h>

static double mulai = -1, lama = 0;

static double sekarang(void) {
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

/* UTF-16 (Mono's marshalling of CharSet.Unicode) to UTF-8. */
static void keUtf8(const uint16_t *w, char *out, size_t n) {
    size_t j = 0;
    for (; w && *w && j + 4 < n; w++) {
        uint16_t c = *w;
        if (c < 0x80) out[j++] = (char)c;
        else if (c < 0x800) { out[j++] = 0xC0 | (c >> 6); out[j++] = 0x80 | (c & 0x3F); }
        else { out[j++] = 0xE0 | (c >> 12); out[j++] = 0x80 | ((c >> 6) & 0x3F); out[j++] = 0x80 | (c & 0x3F); }
    }
    out[j] = 0;
}

static void tulis32(FILE *f, uint32_t v) { fwrite(&v, 4, 1, f); }
static void tulis16(FILE *f, uint16_t v) { fwrite(&v, 2, 1, f); }

static int simpanWav(const char *jalur) {
    FILE *f = fopen(jalur, "wb");
    if (!f) return 263; /* MCIERR_INVALID_FILE */
    uint32_t data = (uint32_t)(lama * 44100) * 4;
    fwrite("RIFF", 1, 4, f); tulis32(f, 36 + data); fwrite("WAVEfmt ", 1, 8, f);
    tulis32(f, 16); tulis16(f, 1); tulis16(f, 2); tulis32(f, 44100); tulis32(f, 176400); tulis16(f, 4); tulis16(f, 16);
    fwrite("data", 1, 4, f); tulis32(f, data);
    static const char sunyi[4096];
    for (uint32_t sisa = data; sisa > 0; ) { uint32_t k = sisa < sizeof sunyi ? sisa : sizeof sunyi; fwrite(sunyi, 1, k, f); sisa -= k; }
    fclose(f);
    return 0;
}

int mciSendString(const uint16_t *perintahW, uint16_t *balasan, unsigned ukuran, void *jendela) {
    char perintah[2048];
    keUtf8(perintahW, perintah, sizeof perintah);
    if (balasan && ukuran) balasan[0] = 0;
    if (!strncmp(perintah, "open ", 5) || !strncmp(perintah, "set ", 4)) return 0;
    if (!strncmp(perintah, "record ", 7)) { mulai = sekarang(); return 0; }
    if (!strncmp(perintah, "stop ", 5)) { if (mulai >= 0) lama = sekarang() - mulai; mulai = -1; return 0; }
    if (!strncmp(perintah, "close ", 6)) { mulai = -1; lama = 0; return 0; }
    if (!strncmp(perintah, "save ", 5)) {
        char *awal = strchr(perintah, '"'), *akhir = awal ? strrchr(perintah, '"') : NULL;
        if (!awal || akhir == awal) return 263;
        *akhir = 0;
        for (char *c = awal + 1; *c; c++) if (*c == '\\') *c = '/'; /* a Windows path */
        return simpanWav(awal + 1);
    }
    return 274; /* MCIERR_UNRECOGNIZED_COMMAND */
}

int mciSendStringW(const uint16_t *p, uint16_t *b, unsigned u, void *j) { return mciSendString(p, b, u, j); }

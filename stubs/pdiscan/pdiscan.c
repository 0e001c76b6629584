/* Stand-in for the PDI slip scanner driver (pdiscan64.dll / pdiscan.dll): one scanner whose slips
 * are the lines of the file named by PDISCAN_SLIPS. Each line is "1|<marks record>" for a bet slip
 * or "2|<text>" for a barcode; lines added while the program runs are fed as they arrive, each
 * handed to the processed-data callback as the scanner hands over a page, then ejected. */
#include <pthread.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

typedef void (*processed_cb)(int page, int epage, int etype, int element, int max, int size, const char *data, int ebuf, void *user);
typedef void (*eject_cb)(int page, int *direction, void *user);
typedef void (*end_cb)(int page, void *front, void *back, int *abort, void *user);

typedef struct {
    processed_cb processed; eject_cb eject; end_cb end; void *error;
    void *user[9]; int connected, scanning; pthread_t feeder;
} scanner;

enum { CB_PAGE_EJECT = 2, CB_PAGE_END = 3, CB_SCANNING_ERROR = 4, CB_PROCESSED_DATA = 8 };
enum { ERR_NONE = 0, ERR_INTERNAL = 1 };

int PdAllocateScanningHandle(scanner **handle, void *extra) { *handle = calloc(1, sizeof(scanner)); return *handle ? ERR_NONE : ERR_INTERNAL; }
/* The feeder may still be between two looks at the file, so the handle is stopped, not freed. */
int PdDeallocateScanningHandle(scanner *h) { h->scanning = 0; return ERR_NONE; }

int PdInstallCallback(scanner *h, int which, void *fn, void *user) {
    switch (which) {
    case CB_PROCESSED_DATA: h->processed = (processed_cb)fn; break;
    case CB_PAGE_EJECT: h->eject = (eject_cb)fn; break;
    case CB_PAGE_END: h->end = (end_cb)fn; break;
    case CB_SCANNING_ERROR: h->error = fn; break;
    default: return ERR_INTERNAL;
    }
    if (which < 9) h->user[which] = user;
    return ERR_NONE;
}

int PdGetScannerListCount(scanner *h, int *count) { *count = 1; return ERR_NONE; }
int PdGetScannerListItem(scanner *h, int index, char *name) { strcpy(name, "PDI slip scanner stand-in"); return index == 0 ? ERR_NONE : ERR_INTERNAL; }
int PdConnectToScanner(scanner *h, const char *name, unsigned async) { h->connected = 1; return ERR_NONE; }
int PdDisconnectFromScanner(scanner *h) { h->connected = 0; h->scanning = 0; return ERR_NONE; }
int PdEnableFeeder(scanner *h) { return h->connected ? ERR_NONE : ERR_INTERNAL; }

/* Feeds each line added to the slips file after scanning started, following the file as it grows. */
static void *feed(void *arg) {
    scanner *h = arg;
    const char *path = getenv("PDISCAN_SLIPS");
    long done = 0; int page = 0; char line[8192];
    FILE *start = path ? fopen(path, "r") : NULL;
    if (start) { fseek(start, 0, SEEK_END); done = ftell(start); fclose(start); }
    while (h->scanning && path) {
        FILE *f = fopen(path, "r");
        if (f) {
            fseek(f, done, SEEK_SET);
            while (h->scanning && fgets(line, sizeof line, f)) {
                size_t n = strlen(line);
                if (n == 0 || line[n - 1] != '\n') break; /* an unfinished line waits */
                done = ftell(f);
                line[--n] = 0;
                if (n > 0 && line[n - 1] == '\r') line[--n] = 0;
                char *bar = strchr(line, '|');
                if (!bar) continue;
                int type = atoi(line), direction = 1, abort = 0;
                const char *data = bar + 1;
                page++;
                if (h->processed) h->processed(page, 0, type, 1, 1, (int)strlen(data), data, 1, h->user[CB_PROCESSED_DATA]);
                if (h->eject) h->eject(page, &direction, h->user[CB_PAGE_EJECT]);
                if (h->end) h->end(page, NULL, NULL, &abort, h->user[CB_PAGE_END]);
            }
            fclose(f);
        }
        usleep(300000);
    }
    return NULL;
}

int PdScan(scanner *h, unsigned single) {
    if (!h->connected) return ERR_INTERNAL;
    if (h->scanning) return ERR_NONE;
    h->scanning = 1;
    pthread_create(&h->feeder, NULL, feed, h);
    pthread_detach(h->feeder);
    return ERR_NONE;
}

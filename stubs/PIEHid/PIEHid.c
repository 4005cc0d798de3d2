/* Stand-in for the PIEHid device library (a Windows DLL) and its USB key pads, which are not to be
   had here. Its devices are files in the folder named by the environment variable PIEHID_DIR, each
   named by its handle, 0 to 24. A device file's first line holds the device's pid, usage, usage page
   and write length, in decimal; its second line holds its current input report, in hex bytes.
   Removing the file unplugs the device. Each write is appended as one line of hex to <handle>.out. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define MAX_DEVICES 25
#define MAX_REPORT 256
#define NO_DEVICE 1
#define NOT_OPEN 2
#define UNPLUGGED 307

typedef struct {
    int pid, usage, usage_page, write_length, read_length;
    unsigned char report[MAX_REPORT];
} device;

static int opened[MAX_DEVICES];
static int opened_read_length[MAX_DEVICES];

static FILE *open_file(int hnd, const char *suffix, const char *mode)
{
    char path[4096];
    const char *dir = getenv("PIEHID_DIR");
    if (dir == NULL || hnd < 0 || hnd >= MAX_DEVICES)
        return NULL;
    snprintf(path, sizeof path, "%s/%d%s", dir, hnd, suffix);
    return fopen(path, mode);
}

/* Reads the device's file; 0 when the device is not plugged in. */
static int load(int hnd, device *d)
{
    unsigned int byte;
    FILE *f = open_file(hnd, "", "r");
    if (f == NULL)
        return 0;
    if (fscanf(f, "%d %d %d %d", &d->pid, &d->usage, &d->usage_page, &d->write_length) != 4) {
        fclose(f);
        return 0;
    }
    d->read_length = 0;
    while (d->read_length < MAX_REPORT && fscanf(f, "%x", &byte) == 1)
        d->report[d->read_length++] = (unsigned char)byte;
    fclose(f);
    return 1;
}

static int is_open(int hnd)
{
    return hnd >= 0 && hnd < MAX_DEVICES && opened[hnd];
}

/* Fills four Integers a device: pid, usage, usage page and handle. Every device here answers to
   the vendor id asked for. */
int EnumeratePIE(int vid, int *data, int *count)
{
    device d;
    int hnd;
    *count = 0;
    for (hnd = 0; hnd < MAX_DEVICES; hnd++) {
        if (load(hnd, &d)) {
            int *entry = data + 4 * (*count)++;
            entry[0] = d.pid;
            entry[1] = d.usage;
            entry[2] = d.usage_page;
            entry[3] = hnd;
        }
    }
    return 0;
}

int SetupInterface(int hnd)
{
    device d;
    if (!load(hnd, &d))
        return NO_DEVICE;
    opened[hnd] = 1;
    opened_read_length[hnd] = d.read_length;
    return 0;
}

int GetReadLength(int hnd)
{
    device d;
    return load(hnd, &d) ? d.read_length : 0;
}

int ReadData(int hnd, unsigned char *data)
{
    device d;
    if (!is_open(hnd))
        return NOT_OPEN;
    if (!load(hnd, &d))
        return UNPLUGGED;
    memcpy(data, d.report, d.read_length < opened_read_length[hnd] ? d.read_length : opened_read_length[hnd]);
    return 0;
}

int WriteData(int hnd, unsigned char *data)
{
    device d;
    FILE *out;
    int i;
    if (!is_open(hnd))
        return NOT_OPEN;
    if (!load(hnd, &d))
        return UNPLUGGED;
    out = open_file(hnd, ".out", "a");
    if (out == NULL)
        return NO_DEVICE;
    for (i = 0; i < d.write_length; i++)
        fprintf(out, i ? " %02X" : "%02X", data[i]);
    fputc('\n', out);
    fclose(out);
    return 0;
}

void CloseInterface(int hnd)
{
    if (is_open(hnd))
        opened[hnd] = 0;
}

void CleanupInterface(int hnd)
{
    CloseInterface(hnd);
}

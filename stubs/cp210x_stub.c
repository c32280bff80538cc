/* Stand-in for the CP210x runtime library (CP210xRuntime.dll), for the two kernel32 calls
 * (CreateFile, CloseHandle) and for the CP2108 switch board itself, so that the program runs
 * where there is neither Windows nor a board.
 *
 * The boards are files in the folder that the environment variable CP210X_BOARDS names. A board
 * file is named after the port's last path part (\\.\/dev/ttyS0 -> ttyS0, \\.\COM3 -> COM3) and
 * holds three lines: part number (decimal), serial number, product string.
 * Each board keeps its outputs GPIO 0-7 in memory while the process lives, all high at first;
 * the switch's indicator contacts read back on GPIO 8-15, bit 8+n set where output n is low. */
#include <limits.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define CP210x_SUCCESS 0x00
#define CP210x_INVALID_HANDLE 0x01
#define MAX_BOARDS 64

struct board {
    char path[PATH_MAX];
    uint8_t outputs;
};

struct port {
    struct board *board;
    int part;
    char serial[256];
    char product[256];
};

static struct board boards[MAX_BOARDS];
static struct port *ports[MAX_BOARDS];

static struct board *board_at(const char *path)
{
    for (int i = 0; i < MAX_BOARDS; i++) {
        if (boards[i].path[0] == '\0') {
            strcpy(boards[i].path, path);
            boards[i].outputs = 0xFF;
        }
        if (strcmp(boards[i].path, path) == 0)
            return &boards[i];
    }
    return NULL;
}

static void read_line(FILE *f, char *line, size_t size)
{
    if (!fgets(line, (int)size, f))
        line[0] = '\0';
    line[strcspn(line, "\r\n")] = '\0';
}

int CreateFile(const char *lpFileName, int dwDesiredAccess, int dwShareMode, int lpSecurityAttributes,
               int dwCreationDisposition, int dwFlagsAndAttributes, int hTemplateFile)
{
    const char *folder = getenv("CP210X_BOARDS");
    const char *name = lpFileName;
    for (const char *c = lpFileName; *c; c++)
        if (*c == '/' || *c == '\\')
            name = c + 1;
    char file[PATH_MAX], full[PATH_MAX], line[256];
    if (!folder || !*name || snprintf(file, sizeof file, "%s/%s", folder, name) >= (int)sizeof file
        || !realpath(file, full))
        return -1;
    FILE *f = fopen(full, "r");
    if (!f)
        return -1;
    for (int i = 0; i < MAX_BOARDS; i++) {
        if (ports[i] == NULL) {
            struct port *p = calloc(1, sizeof *p);
            read_line(f, line, sizeof line);
            p->part = atoi(line);
            read_line(f, p->serial, sizeof p->serial);
            read_line(f, p->product, sizeof p->product);
            p->board = board_at(full);
            ports[i] = p;
            fclose(f);
            return i + 1;
        }
    }
    fclose(f);
    return -1;
}

static struct port *port_of(int handle)
{
    return handle >= 1 && handle <= MAX_BOARDS ? ports[handle - 1] : NULL;
}

int CloseHandle(int hObject)
{
    struct port *p = port_of(hObject);
    if (!p)
        return 0;
    free(p);
    ports[hObject - 1] = NULL;
    return 1;
}

int CP210xRT_GetPartNumber(uint16_t Handle, uint8_t *lpbPartNum)
{
    struct port *p = port_of(Handle);
    if (!p)
        return CP210x_INVALID_HANDLE;
    *lpbPartNum = (uint8_t)p->part;
    return CP210x_SUCCESS;
}

int CP210xRT_ReadLatch(uint16_t Handle, uint16_t *Latch)
{
    struct port *p = port_of(Handle);
    if (!p || !p->board)
        return CP210x_INVALID_HANDLE;
    uint8_t outputs = p->board->outputs;
    *Latch = (uint16_t)(outputs | (uint8_t)~outputs << 8);
    return CP210x_SUCCESS;
}

int CP210xRT_WriteLatch(int Handle, uint16_t lpbMask, uint16_t lpbLatch)
{
    struct port *p = port_of(Handle);
    if (!p || !p->board)
        return CP210x_INVALID_HANDLE;
    p->board->outputs = (uint8_t)((p->board->outputs & ~lpbMask) | (lpbLatch & lpbMask));
    return CP210x_SUCCESS;
}

/* The caller's buffer holds a string of spaces; its length is the room there is. */
static int copy_string(const char *text, char *buffer, uint8_t *length)
{
    size_t room = strlen(buffer), n = strlen(text);
    if (n > room)
        n = room;
    if (n > 255)
        n = 255;
    memcpy(buffer, text, n);
    *length = (uint8_t)n;
    return CP210x_SUCCESS;
}

int CP210xRT_GetDeviceSerialNumber(uint16_t cyHandle, char *lpSerialNumber, uint8_t *lpbLength, int bConvertToASCII)
{
    struct port *p = port_of(cyHandle);
    return p ? copy_string(p->serial, lpSerialNumber, lpbLength) : CP210x_INVALID_HANDLE;
}

int CP210xRT_GetDeviceProductString(uint16_t cyHandle, char *lpProduct, uint8_t *lpbLength, int bConvertToASCII)
{
    struct port *p = port_of(cyHandle);
    return p ? copy_string(p->product, lpProduct, lpbLength) : CP210x_INVALID_HANDLE;
}

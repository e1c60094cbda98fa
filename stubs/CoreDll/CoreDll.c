/* Stand-in for the phone's CoreDll.dll: only the calls the code makes. Mono loads it as
   libCoreDll.so from the program's folder. */
#include <errno.h>
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#define IOCTL_HAL_GET_DEVICEID 0x01010054
#define ERROR_NOT_SUPPORTED 50
#define ERROR_INSUFFICIENT_BUFFER 122
#define ID_BYTES 16

/* Reports success when the named sound file exists; nothing is played. */
int PlaySound(const char *name, void *module, int flags)
{
    (void)module; (void)flags;
    return name != NULL && access(name, R_OK) == 0;
}

/* No icons are stored on this machine. */
int ExtractIconEx(const char *file, int index, void **large, void **small, int count)
{
    (void)file; (void)index; (void)large; (void)small; (void)count;
    return 0;
}

int DestroyIcon(void *icon)
{
    (void)icon;
    return 1;
}

/* Answers IOCTL_HAL_GET_DEVICEID with a DEVICE_ID built from /etc/machine-id: a 20-byte header
   (size, preset id offset and length, platform id offset and length), then 8 + 8 id bytes. */
int KernelIoControl(int code, void *in, int in_size, unsigned char *out, int out_size, int *returned)
{
    int header[5] = { 20 + ID_BYTES, 20, ID_BYTES / 2, 20 + ID_BYTES / 2, ID_BYTES / 2 };
    unsigned char id[ID_BYTES] = { 0 };
    char hex[2 * ID_BYTES + 1] = { 0 };
    FILE *f;
    int i;
    (void)in; (void)in_size;
    if (code != IOCTL_HAL_GET_DEVICEID) {
        errno = ERROR_NOT_SUPPORTED;
        return 0;
    }
    if (out_size < header[0]) {
        if (out_size >= 4)
            memcpy(out, &header[0], 4);
        errno = ERROR_INSUFFICIENT_BUFFER;
        return 0;
    }
    f = fopen("/etc/machine-id", "r");
    if (f != NULL) {
        if (fgets(hex, sizeof hex, f) == NULL)
            hex[0] = 0;
        fclose(f);
    }
    for (i = 0; i < ID_BYTES && hex[2 * i] && hex[2 * i + 1]; i++)
        sscanf(hex + 2 * i, "%2hhx", &id[i]);
    memcpy(out, header, sizeof header);
    memcpy(out + 20, id, ID_BYTES);
    if (returned != NULL)
        *returned = header[0];
    return 1;
}

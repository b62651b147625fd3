/*
 * CD drive stand-in: a plain replacement for the CD drives and for winmm's MCI, which this
 * machine lacks. It is not a real drive or MCI implementation.
 *
 * DVDA_DRIVES names a folder; each one-letter folder in it (D, E, ...) is a CD drive.
 * Preloaded (LD_PRELOAD), this library makes Mono's DriveInfo.GetDrives list those drives, in
 * letter order, as "D:\", "E:\" ... with DriveType CDRom: it adds one line per drive to what
 * /proc/self/mountinfo reads and answers statfs for those roots with the ISO 9660 type.
 * Loaded as libwinmm.so, it answers mciSendStringA: "set CDAudio!X: door open" and
 * "... door closed" write "open" or "closed" to the file "door" in that drive's folder and
 * print one line on stderr.
 */
#define _GNU_SOURCE
#include <ctype.h>
#include <dirent.h>
#include <dlfcn.h>
#include <fcntl.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/mman.h>
#include <sys/statfs.h>
#include <unistd.h>

#define ISO9660_TYPE 0x9660
#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263

/* Fills letters with the drive letters found in DVDA_DRIVES, in order; returns how many. */
static int drive_letters(char letters[27])
{
    const char *root = getenv("DVDA_DRIVES");
    int count = 0;
    letters[0] = 0;
    if (!root)
        return 0;
    DIR *dir = opendir(root);
    if (!dir)
        return 0;
    int present[26] = {0};
    struct dirent *entry;
    while ((entry = readdir(dir)) != NULL)
        if (isupper((unsigned char)entry->d_name[0]) && entry->d_name[1] == 0 && entry->d_type == DT_DIR)
            present[entry->d_name[0] - 'A'] = 1;
    closedir(dir);
    for (int i = 0; i < 26; i++)
        if (present[i])
            letters[count++] = (char)('A' + i);
    letters[count] = 0;
    return count;
}

/* "X:\" for a drive that is present gives 1. */
static int is_drive_root(const char *path)
{
    char letters[27];
    if (!path || path[0] == 0 || path[1] != ':' || path[2] != '\\' || path[3] != 0)
        return 0;
    drive_letters(letters);
    return strchr(letters, path[0]) != NULL;
}

/* The real mountinfo followed by one line per drive, in an anonymous file. */
static int open_mountinfo(int (*real_open)(const char *, int, ...), const char *path, int flags)
{
    int real = real_open(path, flags);
    char letters[27];
    if (real < 0 || drive_letters(letters) == 0)
        return real;
    int fd = memfd_create("mountinfo", 0);
    char buffer[4096];
    ssize_t got;
    while ((got = read(real, buffer, sizeof buffer)) > 0)
        write(fd, buffer, (size_t)got);
    close(real);
    for (int i = 0; letters[i]; i++) {
        int length = snprintf(buffer, sizeof buffer, "%d 1 11:%d / %c:\\134 ro,relatime - iso9660 /dev/sr%d ro\n",
                              9000 + i, i, letters[i], i);
        write(fd, buffer, (size_t)length);
    }
    lseek(fd, 0, SEEK_SET);
    return fd;
}

static int open_with(const char *name, const char *path, int flags, va_list args)
{
    int (*real_open)(const char *, int, ...) = dlsym(RTLD_NEXT, name);
    mode_t mode = ((flags & O_CREAT) || (flags & O_TMPFILE) == O_TMPFILE) ? va_arg(args, mode_t) : 0;
    if (path && strcmp(path, "/proc/self/mountinfo") == 0)
        return open_mountinfo(real_open, path, flags);
    return real_open(path, flags, mode);
}

int open(const char *path, int flags, ...)
{
    va_list args;
    va_start(args, flags);
    int fd = open_with("open", path, flags, args);
    va_end(args);
    return fd;
}

int open64(const char *path, int flags, ...)
{
    va_list args;
    va_start(args, flags);
    int fd = open_with("open64", path, flags, args);
    va_end(args);
    return fd;
}

#define FILL_CD(buffer) (memset(buffer, 0, sizeof *(buffer)), (buffer)->f_type = ISO9660_TYPE, (buffer)->f_bsize = 2048)

int statfs(const char *path, struct statfs *buffer)
{
    if (is_drive_root(path)) {
        FILL_CD(buffer);
        return 0;
    }
    int (*real)(const char *, struct statfs *) = dlsym(RTLD_NEXT, "statfs");
    return real(path, buffer);
}

int statfs64(const char *path, struct statfs64 *buffer)
{
    if (is_drive_root(path)) {
        FILL_CD(buffer);
        return 0;
    }
    int (*real)(const char *, struct statfs64 *) = dlsym(RTLD_NEXT, "statfs64");
    return real(path, buffer);
}

/* As the program declares it: lpstrReturnString is not written (the caller gives length 0). */
unsigned int mciSendStringA(const char *command, char *returned, unsigned int returnLength, void *callback)
{
    char drive = 0, state[16] = "", letters[27], path[4096];
    int used = 0;
    (void)returned; (void)returnLength; (void)callback;
    if (sscanf(command, "set CDAudio!%c: door %15s%n", &drive, state, &used) != 2 || command[used] != 0
        || (strcmp(state, "open") != 0 && strcmp(state, "closed") != 0))
        return MCIERR_UNRECOGNIZED_COMMAND;
    drive_letters(letters);
    if (!isupper((unsigned char)drive) || strchr(letters, drive) == NULL)
        return MCIERR_INVALID_DEVICE_NAME;
    snprintf(path, sizeof path, "%s/%c/door", getenv("DVDA_DRIVES"), drive);
    FILE *door = fopen(path, "w");
    if (!door)
        return MCIERR_INVALID_DEVICE_NAME;
    fprintf(door, "%s\n", state);
    fclose(door);
    fprintf(stderr, "CD drive stand-in: drive %c: door %s\n", drive, state);
    return 0;
}

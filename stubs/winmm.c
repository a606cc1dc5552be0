/* Stand-in for Windows' winmm.dll (MCI sound output), built as libwinmm.so for Mono, which
 * passes the command as UTF-8. It keeps the commands Form1 sends: open "path" alias A (folders
 * split by backslashes, relative to the working directory), play A, stop A and close A. It
 * checks the file and prints what it would play; no sound is made. */
#include <stdio.h>
#include <string.h>
#include <unistd.h>

#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_FILE_NOT_FOUND 275
#define MCIERR_DUPLICATE_ALIAS 289

static char open_alias[256];
static char open_path[1024];

int mciSendString(const char *command, char *buffer, int size, void *hwnd)
{
    char path[1024], alias[256], verb[16];
    char *p;

    (void)buffer; (void)size; (void)hwnd;
    if (sscanf(command, "open \"%1023[^\"]\" alias %255s", path, alias) == 2) {
        if (open_alias[0])
            return MCIERR_DUPLICATE_ALIAS;
        for (p = path; *p; p++)
            if (*p == '\\')
                *p = '/';
        if (access(path, R_OK) != 0)
            return MCIERR_FILE_NOT_FOUND;
        strcpy(open_alias, alias);
        strcpy(open_path, path);
        return 0;
    }
    if (sscanf(command, "%15s %255s", verb, alias) != 2)
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (strcmp(verb, "play") && strcmp(verb, "stop") && strcmp(verb, "close"))
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (!open_alias[0] || strcmp(alias, open_alias))
        return MCIERR_INVALID_DEVICE_NAME;
    if (!strcmp(verb, "play")) {
        printf("winmm stand-in: play %s\n", open_path);
        fflush(stdout);
    } else if (!strcmp(verb, "close")) {
        open_alias[0] = '\0';
    }
    return 0;
}

/* Stand-in for EWFNET.dll, the Windows library over the write filter of a Windows Embedded
 * volume, which can't be had here. It keeps, for the life of the process, one protected volume:
 * its overlay type, whether the filter is enabled, and the command pending for the next restart.
 * The setting EWF_PROTECTED_VOLUME names that volume (C: by default). Command calls answer a
 * Win32 code in the low 32 bits with the upper 32 bits all set, as frmEWFAPITEST.vb reads them. */
#include <ctype.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define ANSWER(code) ((int64_t)(0xFFFFFFFF00000000ULL | (code)))
enum { OK = 0, NOT_PROTECTED = 1, BAD_HANDLE = 2, ALREADY_ACTIVE = 0x57 };

static int enabled = 1;
static const char *pending = "NO_CMD";

static int check(const char *drive)
{
    const char *volume = getenv("EWF_PROTECTED_VOLUME");
    if (!drive || !isalpha((unsigned char)drive[0]) || strcmp(drive + 1, ":") != 0)
        return BAD_HANDLE;
    return strcasecmp(drive, volume && *volume ? volume : "C:") ? NOT_PROTECTED : OK;
}

static int64_t command(const char *drive, int refused, const char *next)
{
    int code = check(drive);
    if (code == OK && refused)
        code = ALREADY_ACTIVE;
    if (code == OK)
        pending = next;
    return ANSWER(code);
}

int64_t EwfEnable(char *drive) { return command(drive, enabled, "ENABLE"); }
int64_t EwfDisable(char *drive, int32_t fCommit) { return command(drive, !enabled, "DISABLE"); }
int64_t EwfCommit(char *drive) { return command(drive, !enabled, "COMMIT"); }
int64_t EwfClearCommand(char *drive) { return command(drive, 0, "NO_CMD"); }

int64_t EwfCommitandDisableLive(char *drive)
{
    int64_t answer = command(drive, 0, "NO_CMD");
    if (answer == ANSWER(OK))
        enabled = 0;
    return answer;
}

/* The runtime frees the string that a status call returns; a volume not protected has none. */
static char *status(const char *drive, const char *value)
{
    return check(drive) == OK ? strdup(value) : NULL;
}

char *EWFStatus_Type(char *drive) { return status(drive, "RAM"); }
char *EWFStatus_State(char *drive) { return status(drive, enabled ? "ENABLED" : "DISABLED"); }
char *EWFStatus_Command(char *drive) { return status(drive, pending); }

/* Stand-in for xpepm.dll, the Windows library that restarts, shuts down, suspends and hibernates
 * the device. It never acts on this machine: each call is recorded as a line on standard output,
 * or appended to the file that the setting XPEPM_LOG names, and answers success (0). */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>

static int32_t record(const char *call)
{
    const char *path = getenv("XPEPM_LOG");
    FILE *out = path && *path ? fopen(path, "a") : stdout;
    if (!out)
        return 1;
    fprintf(out, "%s\n", call);
    if (out != stdout)
        fclose(out);
    else
        fflush(out);
    return 0;
}

int32_t XPE_ReStart(void) { return record("XPE_ReStart()"); }
int32_t XPE_Shutdown(void) { return record("XPE_Shutdown()"); }
int32_t XPE_StandBy(int32_t flag) { return record(flag ? "XPE_StandBy(true)" : "XPE_StandBy(false)"); }
int32_t XPE_Hibernate(int32_t flag) { return record(flag ? "XPE_Hibernate(true)" : "XPE_Hibernate(false)"); }

/* Stand-in for tapi32.dll, the Windows telephony API (basTAPI declares tapiRequestMakeCall from "tapi32").
   Built as libtapi32.so beside the program by Stubs.vbproj; instead of dialling it records the call as one
   line in Tapi.log beside itself: time, number, application, called party, comment. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdio.h>
#include <string.h>
#include <time.h>

long long tapiRequestMakeCall(const char *dest, const char *app, const char *party, const char *comment)
{
    Dl_info info;
    char path[4096], stamp[32];
    time_t now = time(NULL);
    FILE *f;

    dladdr((void *)tapiRequestMakeCall, &info);
    snprintf(path, sizeof path - 16, "%s", info.dli_fname);
    strcpy(strrchr(path, '/') ? strrchr(path, '/') + 1 : path, "Tapi.log");
    f = fopen(path, "a");
    if (f == NULL)
        return -16; /* TAPIERR_REQUESTFAILED */
    strftime(stamp, sizeof stamp, "%Y-%m-%d %H:%M:%S", localtime(&now));
    fprintf(f, "%s\t%s\t%s\t%s\t%s\n", stamp, dest, app, party, comment);
    fclose(f);
    return 0; /* TAPIERR_CONNECTED */
}

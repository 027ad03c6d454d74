/* Stand-in for hhctrl.ocx, the Windows HTML Help viewer, which is a host program that can't run
 * here. HtmlHelpA shows no window: it reports the help file, the command and the topic it was
 * asked for as one line, appended to the file named by HHCTRL_LOG, else written to standard error.
 * Mono sends the program's calls here through the dllmap in SuDokuNet.exe.config. */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>

#define HH_DISPLAY_TOPIC 0

int HtmlHelpA(int hwndCaller, const char *file, int command, intptr_t data)
{
    const char *log = getenv("HHCTRL_LOG");
    FILE *out = log ? fopen(log, "a") : stderr;
    if (out == NULL)
        return 0;
    /* With HH_DISPLAY_TOPIC the data is the topic's name; other commands pass a number. */
    if (command == HH_DISPLAY_TOPIC)
        fprintf(out, "HtmlHelpA file=%s command=%d topic=%s\n", file ? file : "", command, data ? (const char *)data : "");
    else
        fprintf(out, "HtmlHelpA file=%s command=%d data=%ld\n", file ? file : "", command, (long)data);
    if (out != stderr)
        fclose(out);
    return 0;
}

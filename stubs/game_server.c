/*
 * Stand-in for the game's dedicated server (zalrovel_server.exe) and the TeamSpeak server
 * (ts3server_win32.exe), programs that these machines lack. It serves nothing: it writes the
 * arguments it was started with, and the text of the file named by -config=, to the report log
 * zalrovel_server.rpt in its working folder, then stays running until it is killed.
 * The web service's start script compiles it into both names.
 */
#include <stdio.h>
#include <string.h>
#include <unistd.h>

int main(int argc, char **argv)
{
    FILE *log = fopen("zalrovel_server.rpt", "a");
    if (log == NULL)
        return 1;
    fprintf(log, "Started with:");
    for (int i = 1; i < argc; i++)
        fprintf(log, " %s", argv[i]);
    fprintf(log, "\n");
    for (int i = 1; i < argc; i++) {
        if (strncmp(argv[i], "-config=", 8) != 0)
            continue;
        FILE *config = fopen(argv[i] + 8, "r");
        if (config == NULL) {
            fprintf(log, "Config %s not found\n", argv[i] + 8);
            continue;
        }
        fprintf(log, "Config %s:\n", argv[i] + 8);
        char buffer[4096];
        size_t n;
        while ((n = fread(buffer, 1, sizeof buffer, config)) > 0)
            fwrite(buffer, 1, n, log);
        fclose(config);
    }
    fclose(log);
    for (;;)
        pause();
}

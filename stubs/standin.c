/* Stand-in for the external programs the player starts: nsvenc.exe (the NSV encoder), rasphone.exe
   (the dial-up dialog), i_view32.exe (the picture viewer) and the Skype client. It writes its name and
   arguments to standard error and runs until it is ended. Native, so that a look-up by process name
   finds it under its own name. */
#include <stdio.h>
#include <unistd.h>

int main(int argc, char **argv)
{
    for (int i = 0; i < argc; i++)
        fprintf(stderr, i ? " %s" : "%s", argv[i]);
    fprintf(stderr, "\n");
    for (;;)
        pause();
}

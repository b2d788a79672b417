/* Stand-in for winmm.dll's PlaySound, which MotionTest declares with Declare Auto: Mono passes the
   file name as UTF-8 on Linux. It prints the sound's file name and flags instead of playing. */
#include <stdio.h>

int PlaySound(const char *name, int hmod, int flags)
{
	printf("PlaySound: %s flags 0x%x\n", name ? name : "(none)", flags);
	fflush(stdout);
	return 1;
}

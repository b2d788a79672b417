/* Stand-in for winmm.dll's PlaySound, which MotionTest declares with Declare Auto: Mono passes the
   file name as UTF-8 on Linux. It prints the sound's file name and flags instead of playing, and
   takes each sound to last one second (it reads no file): while one plays, a call with SND_NOSTOP
   returns 0 and plays nothing, and any other call cuts it off and starts the new one. */
#include <stdio.h>
#include <time.h>

#define SND_NOSTOP 0x10

/* When the sound that plays now ends, in seconds of the monotonic clock. */
static double playing_until;

static double now(void)
{
	struct timespec t;
	clock_gettime(CLOCK_MONOTONIC, &t);
	return t.tv_sec + t.tv_nsec / 1e9;
}

int PlaySound(const char *name, int hmod, int flags)
{
	if ((flags & SND_NOSTOP) && now() < playing_until)
		return 0;
	printf("PlaySound: %s flags 0x%x\n", name ? name : "(none)", flags);
	fflush(stdout);
	playing_until = now() + 1;
	return 1;
}

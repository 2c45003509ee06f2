/* Stand-in for bass.dll, the Windows audio library that Audio.vb declares. Mono reaches it through the dllmap
 * bass.dll -> libbass.so in WeaponDeliveryPlanner.exe.config. It plays nothing (there is no sound device): loading
 * a sample or stream opens the file and keeps its length in bytes, and a channel that is played stands at its end,
 * so the position answers the length and a caller that waits for the end finishes at once.
 * Build: gcc -shared -fPIC -o libbass.so bass.c */
#include <stdio.h>
#include <stdint.h>

#define MAX_HANDLES 256

static long long lengths[MAX_HANDLES];   /* bytes of each loaded file; handle n is slot n */
static int played[MAX_HANDLES];
static int count;

/* The program writes Windows paths; the file is looked up with '/' for '\\'. */
static void *load(const char *file)
{
    char path[4096];
    int i;
    FILE *f;
    for (i = 0; file[i] != 0 && i < (int)sizeof(path) - 1; i++)
        path[i] = file[i] == '\\' ? '/' : file[i];
    path[i] = 0;
    f = fopen(path, "rb");
    if (f == NULL || count + 1 >= MAX_HANDLES) {
        if (f != NULL) fclose(f);
        return NULL;
    }
    fseek(f, 0, SEEK_END);
    lengths[++count] = ftell(f);
    played[count] = 0;
    fclose(f);
    return (void *)(intptr_t)count;
}

static int slot(void *handle)
{
    intptr_t n = (intptr_t)handle;
    return (n > 0 && n <= count) ? (int)n : 0;
}

int BASS_Init(int device, unsigned freq, unsigned flags, void *win, unsigned clsid) { return 1; }
int BASS_Free(void) { return 1; }
int BASS_SetVolume(float volume) { return 1; }

void *BASS_SampleLoad(int mem, const char *file, unsigned offset, unsigned offsethigh, unsigned length, unsigned max, unsigned flags)
{
    return load(file);
}

void *BASS_StreamCreateFile(int mem, const char *file, unsigned offset, unsigned offsethigh, unsigned length, unsigned lengthhigh, unsigned flags)
{
    return load(file);
}

/* A sample's channel is the sample itself. */
void *BASS_SampleGetChannel(void *handle, int onlynew) { return slot(handle) ? handle : NULL; }

int BASS_ChannelPlay(void *handle, int restart)
{
    int n = slot(handle);
    if (n) played[n] = 1;
    return n != 0;
}

int BASS_ChannelStop(void *handle) { return slot(handle) != 0; }
int BASS_SampleStop(void *handle) { return slot(handle) != 0; }
int BASS_SampleFree(void *handle) { return slot(handle) != 0; }
int BASS_StreamFree(void *handle) { return slot(handle) != 0; }

/* Audio.vb declares these two As Integer: the lengths of the short sound files fit. */
int BASS_ChannelGetLength(void *handle, int mode)
{
    int n = slot(handle);
    return n ? (int)lengths[n] : -1;
}

int BASS_ChannelGetPosition(void *handle, int mode)
{
    int n = slot(handle);
    return n ? (played[n] ? (int)lengths[n] : 0) : -1;
}

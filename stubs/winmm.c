/* Stand-in for the Windows winmm.dll, which Mono does not have: GameScreen reads the wave
   volume through waveOutGetVolume when it loads and its volume slider sets it through
   waveOutSetVolume. This keeps the volume word it is handed and gives it back; no sound
   device is touched. Built as libwinmm.so, which Mono loads for DllImport("winmm.dll"). */
#include <stdint.h>

static uint32_t volume = 0xFFFFFFFFu;

uint32_t waveOutSetVolume(void *hwo, uint32_t dwVolume)
{
    (void)hwo;
    volume = dwVolume;
    return 0;
}

uint32_t waveOutGetVolume(void *hwo, uint32_t *pdwVolume)
{
    (void)hwo;
    if (pdwVolume == 0)
        return 11; /* MMSYSERR_INVALPARAM */
    *pdwVolume = volume;
    return 0;
}

/* Stand-in for the Windows mixer: the two winmm.dll calls that Module1.vb declares,
 * waveOutGetVolume and waveOutSetVolume, for machines without Windows. It is built as
 * libwinmm.so beside the program, where Mono finds it for "winmm.dll". It plays nothing:
 * it keeps each wave-out device's level (left channel in the low word, right in the high
 * word), so waveOutGetVolume returns what was last set. Every device starts at full level. */
#include <stdint.h>

#define DEVICES 16
#define MMSYSERR_NOERROR 0
#define MMSYSERR_BADDEVICEID 2
#define MMSYSERR_INVALPARAM 11

static uint32_t levels[DEVICES] = {
    0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu,
    0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu,
    0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu, 0xFFFFFFFFu};

int32_t waveOutGetVolume(int32_t device, uint32_t *volume)
{
    if (device < 0 || device >= DEVICES)
        return MMSYSERR_BADDEVICEID;
    if (volume == 0)
        return MMSYSERR_INVALPARAM;
    *volume = levels[device];
    return MMSYSERR_NOERROR;
}

int32_t waveOutSetVolume(int32_t device, uint32_t volume)
{
    if (device < 0 || device >= DEVICES)
        return MMSYSERR_BADDEVICEID;
    levels[device] = volume;
    return MMSYSERR_NOERROR;
}

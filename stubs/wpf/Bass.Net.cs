// Compile stand-in for Bass.Net, an audio device library not served here. It is not rebuilt:
// BASS_Init succeeds, no stream can be opened (handle 0), so Play reports failure and the
// waveform scans find nothing; channel calls do nothing and data calls return 0. The tag reader
// reads nothing (null), as the real one does for a file it cannot read. The FFT bin / frequency
// helpers are plain arithmetic. The AddOn.Mix and BassAsio namespaces are imported by the app
// but none of their types is used; each holds one empty type so that the namespace exists.
using System;

namespace Un4seen.Bass
{
    public delegate void SYNCPROC(int handle, int channel, int data, IntPtr user);

    public delegate void DSPPROC(int handle, int channel, IntPtr buffer, int length, IntPtr user);

    public enum BASSActive
    {
        BASS_ACTIVE_STOPPED,
        BASS_ACTIVE_PLAYING,
        BASS_ACTIVE_PAUSED,
    }

    public enum BASSData
    {
        BASS_DATA_FFT4096 = 1,
    }

    [Flags]
    public enum BASSFlag
    {
        BASS_SAMPLE_FLOAT = 1,
        BASS_STREAM_DECODE = 2,
    }

    public enum BASSInit
    {
        BASS_DEVICE_LATENCY = 1,
    }

    public enum BASSMode
    {
        BASS_POS_BYTE,
    }

    public enum BASSSync
    {
        BASS_SYNC_END = 1,
    }

    public class BASS_CHANNELINFO
    {
        public int freq;
        public int chans;
        public int origres;
    }

    public static class BassNet
    {
        public static void Registration(string email, string key)
        {
        }
    }

    public static class Bass
    {
        public static bool BASS_Init(int device, int freq, BASSInit flags, IntPtr win) => true;

        public static bool BASS_Stop() => true;

        public static bool BASS_Free() => true;

        /// <summary>No decoder or output device here: no stream is ever opened.</summary>
        public static int BASS_StreamCreateFile(string file, long offset, long length, BASSFlag flags) => 0;

        public static bool BASS_StreamFree(int handle) => false;

        public static bool BASS_ChannelPlay(int handle, bool restart) => false;

        public static bool BASS_ChannelStop(int handle) => false;

        public static bool BASS_ChannelPause(int handle) => false;

        public static bool BASS_ChannelUpdate(int handle, int length) => false;

        public static BASSActive BASS_ChannelIsActive(int handle) => BASSActive.BASS_ACTIVE_STOPPED;

        public static long BASS_ChannelGetPosition(int handle) => 0;

        public static double BASS_ChannelBytes2Seconds(int handle, long pos) => 0;

        public static bool BASS_ChannelSetPosition(int handle, double seconds) => false;

        public static long BASS_ChannelGetLength(int handle, BASSMode mode = BASSMode.BASS_POS_BYTE) => 0;

        /// <summary>Null: there is no open channel to describe.</summary>
        public static BASS_CHANNELINFO BASS_ChannelGetInfo(int handle) => null;

        public static int BASS_ChannelGetData(int handle, float[] buffer, int length) => 0;

        public static int BASS_ChannelSetDSP(int handle, DSPPROC proc, IntPtr user, int priority) => 0;

        public static int BASS_ChannelSetSync(int handle, BASSSync type, long param, SYNCPROC proc, IntPtr user) => 0;

        public static bool BASS_ChannelRemoveSync(int handle, int sync) => false;
    }

    public static class Utils
    {
        /// <summary>Centre frequency of an FFT bin: index * sampleRate / fftLength.</summary>
        public static int FFTIndex2Frequency(int index, int fftLength, int sampleRate)
        {
            return (int)Math.Round((double)index * sampleRate / fftLength);
        }

        /// <summary>The FFT bin that holds a frequency: frequency * fftLength / sampleRate.</summary>
        public static int FFTFrequency2Index(int frequency, int fftLength, int sampleRate)
        {
            return (int)Math.Round((double)frequency * fftLength / sampleRate);
        }
    }
}

namespace Un4seen.Bass.AddOn.Tags
{
    public class TAG_INFO
    {
        public BASS_CHANNELINFO channelinfo = new BASS_CHANNELINFO();
        public int bitrate;
        public double duration;
        public string title = string.Empty;
        public string artist = string.Empty;
        public string album = string.Empty;
        public string albumartist = string.Empty;
        public string genre = string.Empty;
        public string disc = string.Empty;
        public string track = string.Empty;
        public string year = string.Empty;
        public string comment = string.Empty;
    }

    public static class BassTags
    {
        /// <summary>Null: no tag reader is here, so no file can be read.</summary>
        public static TAG_INFO BASS_TAG_GetFromFile(string file) => null;
    }
}

namespace Un4seen.Bass.AddOn.Mix
{
    /// <summary>Imported only; no member is used.</summary>
    public static class MixNamespace
    {
    }
}

namespace Un4seen.BassAsio
{
    /// <summary>Imported only; no member is used.</summary>
    public static class AsioNamespace
    {
    }
}

/*
 * Wraps the BASS audio library for one playback stream and for background analysis of audio files.
 * The static constructor builds the end-of-stream and gain callbacks once, and Init opens the
 * output device once until Free resets it. Play opens a float stream, attaches the gain DSP that
 * scales samples by CurrentVolume, and adds an end sync. Only when playback starts does it store
 * the handle in _streamHandle, which CurrentTime, IsPlaying, Pause, Resume, Stop and
 * GetSpectrumData read. GetSoundModel reads metadata, parsing WAVE headers itself and using the
 * tag add-on for other formats. GetWavePeakData and GetWavePower open their own decode-only
 * streams to build waveform min/max data and band power values.
 */
using Ready.Models;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using System.Runtime.Versioning;
using System.Text;
using System.Threading.Tasks;
using System.Windows;
using System.Windows.Controls;
using Un4seen.Bass;
using Un4seen.Bass.AddOn.Tags;
using Un4seen.BassAsio;
using Un4seen.Bass.AddOn.Mix;
using System.IO;
using System.Threading;
using Microsoft.WindowsAPICodePack.Taskbar;
using Reactive.Bindings;


namespace Ready.Components
{
    public static class BassManager
    {
        /// <summary>
        /// サウンドファイルの拡張子一覧
        /// </summary>
        public static readonly List<string> SOUNDFILE_EXTENSIONS = new() { ".wav", ".aif", ".aiff", ".mp3", ".ogg", ".wma", ".m4a", ".cda", };

        /// <summary>
        /// サウンドファイルのフォーマット名一覧
        /// </summary>
        public static readonly List<string> SOUNDFILE_FORMATNAME = new() { "WAVE", "AIFF", "AIFF", "MP3", "OGG VORBIS", "WWA", "M4A", "CDA", };

        /// <summary>
        /// Set by a successful Play to the path it was given; set to an empty string when Play
        /// opens the stream but then cannot start it.
        /// </summary>
        public static ReactivePropertySlim<string> CurrentFileName { get; } = new();

        /// <summary>
        /// Built by Play from the model. For example, a 16-bit 44.1 kHz stereo WAVE gives "WAVE
        /// 16bit  44,100Hz  2ch", with the thousands separator taken from the current culture.
        /// </summary>
        public static ReactivePropertySlim<string> CurrentFileFormat { get; } = new();

        /// <summary>
        /// Model of the playing file, assigned together with _streamHandle in Play; its Duration is
        /// the upper bound the CurrentTime setter clamps to.
        /// </summary>
        public static ReactivePropertySlim<SoundModel> CurrentSoundModel { get; } = new();

        /// <summary>
        /// 再生時の音量【0～1.0】
        /// </summary>
        public static float CurrentVolume { get; set; } = 1.0f;

        /// <summary>
        /// 現在再生時間【sec】
        /// </summary>
        public static double CurrentTime
        {
            // Converts the channel's byte position to seconds; -1 when no stream is held, so
            // callers can tell "nothing loaded" apart from position zero.
            get
            {
                if (_streamHandle != 0)
                {
                    return Bass.BASS_ChannelBytes2Seconds(_streamHandle, Bass.BASS_ChannelGetPosition(_streamHandle));
                }
                else
                {
                    return -1;
                }
            }
            // Seeks in seconds clamped to [0, Duration], e.g. 125.0 on a 120-second file seeks to
            // 120; does nothing when no stream is held.
            set
            {
                if (_streamHandle != 0)
                {
                    Bass.BASS_ChannelSetPosition(_streamHandle, Math.Clamp(value, 0, CurrentSoundModel.Value.Duration));
                }
            }
        }

        /// <summary>
        /// With no stream the handle is 0, which BASS does not report as playing, so this is false.
        /// </summary>
        public static bool IsPlaying => Bass.BASS_ChannelIsActive(_streamHandle) == BASSActive.BASS_ACTIVE_PLAYING;

        /// <summary>
        /// GetWavePeakDataメソッド処理中
        /// </summary>
        public static bool IsGettingWavePeakData => _cancelTokens.Any();

        /// <summary>
        /// オーディオファイルかどうか
        /// </summary>
        /// <param name="fileName"></param>
        /// <returns></returns>
        public static bool IsSoundFile(string fileName)
        {
            // The extension is lowercased and includes the dot, so "Song.WAV" matches ".wav"; a
            // name with no extension gives "" and does not match.
            return SOUNDFILE_EXTENSIONS.Contains(Path.GetExtension(fileName).ToLower());
        }

        // BASSの初期化
        static BassManager()
        {
            BassNet.Registration("bass.user@mail.example", "BASS_REGISTRATION_KEY");

            // The delegates are held in static fields so the garbage collector keeps them alive
            // while native BASS code still holds the callback pointers.
            _endSync = new SYNCPROC(EndSync);
            _gainDSP = new DSPPROC(GainDSP);
        }

        /// <summary>
        /// BASS の初期化
        /// </summary>
        /// <param name="device">BASS_DEVICE_ in BASS api docs</param>
        /// <param name="frequency">The output sample rate</param>
        public static void Init(int device, int frequency)
        {
            // Once initialization has succeeded, repeat calls return at once until Free clears the
            // flag; if BASS_Init fails the flag stays false and a later call tries again.
            if (_initialized) return; // already init'ed
            _initialized = Bass.BASS_Init(device, frequency, BASSInit.BASS_DEVICE_LATENCY, IntPtr.Zero);
        }

        /// <summary>
        /// 全処理終了
        /// </summary>
        public static void Free()
        {
            // Signals every running peak-data scan to stop; each scan checks its token between
            // blocks and removes itself from the list when its task returns.
            foreach (var cancelToken in _cancelTokens)
            {
                cancelToken.Cancel();
            }

            // 終了
            if (_initialized)
            {
                // Runs only when Init succeeded; clearing the flag lets Init open the device again
                // later.
                Bass.BASS_Stop();
                Bass.BASS_Free();
                _initialized = false;
            }
        }

        /// <summary>
        /// ファイル名からフォーマット文字取得
        /// </summary>
        /// <param name="fileName"></param>
        public static string GetFormatName(string fileName)
        {
            string extension = Path.GetExtension(fileName).ToLower();
            // Index lookup pairs each extension with the entry at the same index in
            // SOUNDFILE_FORMATNAME, so both lists must keep the same order and length; ".aif" and
            // ".aiff" both map to "AIFF".
            int index = SOUNDFILE_EXTENSIONS.IndexOf(extension);
            if (index != -1)
            {
                return SOUNDFILE_FORMATNAME[index];
            }
            // Unknown extensions give an empty string rather than null.
            return string.Empty;
        }

        /// <summary>
        /// BASSを使用して、オーディオファイルから情報を取得する
        /// </summary>
        public static SoundModel GetSoundModel(string fileName)
        {
            // WAVEファイル
            if (Path.GetExtension(fileName).ToLower() == ".wav")
            {
                // WAVE files use the hand-written chunk parser instead of the tag add-on; its null
                // on failure is passed straight through.
                return GetWaveFormat(fileName);
            }

            // タグ情報取得
            TAG_INFO info = BassTags.BASS_TAG_GetFromFile(fileName);
            // When the tag add-on returns no info, the caller gets null instead of a model.
            if (info != null)
            {
                // ファイル情報設定
                SoundModel model = new()
                {
                    FileName = fileName,
                    DisplayName = Path.GetFileName(fileName),
                    TypeName = GetFormatName(fileName),
                    BitDepth = info.channelinfo.origres,
                    BitRate = info.bitrate,
                    SampleRate = info.channelinfo.freq,
                    Channels = info.channelinfo.chans,
                    Duration = info.duration,
                    Title = Utility.NormalizeString(info.title),
                    Artist = Utility.NormalizeString(info.artist),
                    Album = Utility.NormalizeString(info.album),
                    AlbumArtist = Utility.NormalizeString(info.albumartist),
                    Genre = Utility.NormalizeString(info.genre),
                    Disc = Utility.NormalizeString(info.disc),
                    Track = Utility.NormalizeString(info.track),
                    Year = Utility.NormalizeString(info.year),
                    Comment = Utility.NormalizeString(info.comment),
                };
                // Modification time and size come from the file system, not from tags.
                FileInfo fileInfo = new FileInfo(fileName);
                model.DateModified = fileInfo.LastWriteTime;
                model.FileSize = fileInfo.Length;

                return model;
            }
            return null;
        }

        /// <summary>
        /// WAVEファイル専用の情報取得メソッド
        /// </summary>
        private static SoundModel GetWaveFormat(string fileName)
        {
            // A missing file gives null rather than an exception from opening the stream.
            if (!File.Exists(fileName))
            {
                return null;
            }

            using FileStream stream = new FileStream(fileName, FileMode.Open, FileAccess.Read);
            // Any exception while parsing, such as a short read on a truncated file making
            // BitConverter fail, is caught below and turns into null.
            try
            {
                BinaryReader reader = new BinaryReader(stream);
                // These stay zero unless a matching chunk is found; the check after the loop
                // returns null when byteRate or byteSize is still zero.
                short channels = 0;  // チャンネル数
                int sampleRate = 0;  // サンプリング周波数
                int byteRate = 0;  // データレート
                short bitDepth = 0;  // ビット深度
                int byteSize = 0;  // データ部のバイト数
                string title = string.Empty;
                string artist = string.Empty;
                string album = string.Empty;
                string genre = string.Empty;
                string year = string.Empty;
                string comment = string.Empty;

                // RIFFチャンクのチャンクIDを取得 (4Byte)
                if (Encoding.GetEncoding(0).GetString(reader.ReadBytes(4)) != "RIFF")
                {
                    // Not a RIFF container, so it is not parsed further.
                    return null;
                }
                BitConverter.ToInt32(reader.ReadBytes(4), 0); // チャンクサイズを取得 (ファイルサイズ-8 Byte) （4Byte)
                // The RIFF form type must be WAVE; other RIFF files are rejected.
                if (Encoding.GetEncoding(0).GetString(reader.ReadBytes(4)) != "WAVE") // WAVEかどうかを取得 (4Byte)
                {
                    return null;
                }

                // Reused for each chunk header: a 4-byte ASCII id followed by a 4-byte
                // little-endian size.
                byte[] chunkId = new byte[4];
                byte[] chunkSize = new byte[4];
                // Both reads must return 4 bytes, so the walk ends when fewer than 8 header bytes
                // remain at the end of the file.
                while ((stream.Read(chunkId, 0, 4) == 4) && (stream.Read(chunkSize, 0, 4) == 4))    // 各チャンクのIDとサイズを取得
                {
                    // Where the next chunk begins, computed before this chunk's body is read. For
                    // example, a header ending at offset 36 with size 16 gives 52; an odd size is
                    // followed by one pad byte, so size 17 gives 54.
                    long dataStart = stream.Position + BitConverter.ToInt32(chunkSize) + (BitConverter.ToInt32(chunkSize) & 1);     // チャンクデータ開始位置
                    // Ids are compared as 4-character strings including padding spaces, hence "fmt
                    // ". Chunks not matched here are skipped by the seek to dataStart.
                    switch (Encoding.GetEncoding(0).GetString(chunkId))
                    {
                        case "fmt ":
                            BitConverter.ToInt16(reader.ReadBytes(2), 0); // （2Byte）
                            // After the first 2-byte field, the fmt body holds channels (2 bytes),
                            // sample rate (4), byte rate (4), block size (2) and bit depth (2);
                            // any extra fmt bytes are skipped by the seek to dataStart.
                            channels = BitConverter.ToInt16(reader.ReadBytes(2), 0); // チャンネル数 （2Byte）
                            sampleRate = BitConverter.ToInt32(reader.ReadBytes(4), 0); // サンプリング周波数 （4Byte）
                            byteRate = BitConverter.ToInt32(reader.ReadBytes(4), 0);　// データレート （4Byte）
                            BitConverter.ToInt16(reader.ReadBytes(2), 0); // ブロックサイズ （2Byte）
                            bitDepth = BitConverter.ToInt16(reader.ReadBytes(2), 0);　// ビット深度 （2Byte）
                            break;

                        case "data":
                            // Only the size is kept; the sample data is never read, and this size
                            // divided by byteRate gives the duration.
                            byteSize = BitConverter.ToInt32(chunkSize, 0);
                            break;

                        case "bext":
                            // The first 256 bytes of the bext body become the comment; an ICMT
                            // entry in a LIST INFO chunk overwrites it, or is overwritten by it,
                            // depending on which chunk comes later.
                            comment = Utility.NormalizeString(Encoding.GetEncoding(0).GetString(reader.ReadBytes(256)));
                            break;

                        case "LIST":
                            // Only INFO lists are parsed; other list types are skipped by the seek
                            // to dataStart.
                            if (Encoding.GetEncoding(0).GetString(reader.ReadBytes(4)) != "INFO")
                            {
                                break;
                            }
                            // Bytes left after the 4-byte "INFO" type, e.g. a LIST size of 30
                            // leaves 26.
                            int infoSize = BitConverter.ToInt32(chunkSize, 0) - 4;
                            while (infoSize > 0)
                            {
                                string infoChunkId = Encoding.GetEncoding(0).GetString(reader.ReadBytes(4));
                                int infoChunkSize = BitConverter.ToInt32(reader.ReadBytes(4), 0);
                                string infoChunkData = Encoding.GetEncoding(0).GetString(reader.ReadBytes(infoChunkSize));
                                // Each sub-entry costs its 8-byte header plus its data. The word
                                // padding after odd-sized entries is skipped.
                                infoSize = infoSize - 8 - infoChunkSize;
                                // The pad byte is read only while entries remain. For example,
                                // with 26 left, a 5-byte entry leaves 26 - 8 - 5 = 13; 5 is odd,
                                // so one pad byte is read and 12 remain.
                                if ((infoChunkSize % 2 != 0) && (infoSize > 0))
                                {
                                    reader.ReadByte();
                                    infoSize--;
                                }

                                // Entries with other ids are read and discarded.
                                switch (infoChunkId)
                                {
                                    case "INAM":
                                        title = Utility.NormalizeString(infoChunkData);
                                        break;

                                    case "IART":
                                        artist = Utility.NormalizeString(infoChunkData);
                                        break;

                                    case "IPRD":
                                        album = Utility.NormalizeString(infoChunkData);
                                        break;

                                    case "IGNR":
                                        genre = Utility.NormalizeString(infoChunkData);
                                        break;

                                    case "ICRD":
                                        year = Utility.NormalizeString(infoChunkData);
                                        break;

                                    case "ICMT":
                                        comment = Utility.NormalizeString(infoChunkData);
                                        break;
                                }
                            }
                            break;
                    }
                    // A chunk whose size is zero or negative ends the walk instead of seeking,
                    // since a negative size would move the position backwards.
                    if (BitConverter.ToInt32(chunkSize, 0) <= 0)
                    {
                        break;
                    }
                    // Seeking to the precomputed start means the walk does not depend on how many
                    // body bytes each case read.
                    stream.Position = dataStart;
                }
                // Both a fmt byte rate and a data size are required, which also keeps the duration
                // division from dividing by zero. Bit rate is sampleRate*bitDepth*channels/1000,
                // e.g. 44100*16*2/1000 = 1411; duration is byteSize/byteRate, e.g.
                // 10,584,000/176,400 = 60 seconds.
                if ((byteRate == 0) || (byteSize == 0))
                {
                    return null;
                }

                // ファイル情報設定
                SoundModel formatInfo = new()
                {
                    FileName = fileName,
                    DisplayName = Path.GetFileName(fileName),
                    TypeName = GetFormatName(fileName),
                    BitDepth = bitDepth,
                    BitRate = (int)(sampleRate * bitDepth * channels / 1000),
                    SampleRate = sampleRate,
                    Channels = channels,
                    Duration = (double)byteSize / byteRate,
                    Title = title,
                    Artist = artist,
                    Album = album,
                    Genre = genre,
                    Year = year,
                    Comment = comment,
                };
                FileInfo fileInfo = new FileInfo(fileName);
                formatInfo.DateModified = fileInfo.LastWriteTime;
                formatInfo.FileSize = fileInfo.Length;

                return formatInfo;
            }
            catch
            {
                // Every parsing failure is reported as null.
                return null;
            }
        }

        /// <summary>
        /// オーディオファイルの再生
        /// </summary>
        /// <param name="fileName"></param>
        /// <param name="startTime">再生開始時間</param>
        public static bool Play(string fileName, double startTime)
        {
            // Streamハンドル作成
            int streamHandle = Bass.BASS_StreamCreateFile(fileName, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT);
            // If the new file cannot be opened, OnPlayFailed is raised and the current playback
            // keeps running, because Stop is called only after the new stream exists.
            if (streamHandle == 0)
            {
                OnPlayFailed?.Invoke(null, null);
                return false;
            }
            // Frees the previous stream and raises OnPlayStop before the new stream is set up.
            Stop();

            // 音量調整用DSP設定
            Bass.BASS_ChannelSetDSP(streamHandle, _gainDSP, IntPtr.Zero, 2);

            // 再生終了通知設定
            Bass.BASS_ChannelRemoveSync(streamHandle, _endSyncStatus);
            // Keeps the new end sync's handle; EndSync is called when the stream reaches its end.
            _endSyncStatus = Bass.BASS_ChannelSetSync(streamHandle, BASSSync.BASS_SYNC_END, 0, _endSync, IntPtr.Zero);

            // A length of 0 lets BASS fill the playback buffer with its default amount before the
            // seek and start.
            Bass.BASS_ChannelUpdate(streamHandle, 0); // 再生バッファ更新

            // 開始位置設定
            if (startTime != 0)
            {
                // startTime is in seconds; 0 skips the seek.
                Bass.BASS_ChannelSetPosition(streamHandle, startTime);
            }

            // オーディオファイル情報取得
            SoundModel model = GetSoundModel(fileName);

            // 再生開始
            if (model != null && Bass.BASS_ChannelPlay(streamHandle, false))
            {
                // Shared state changes only when metadata was read and playback started, so the
                // handle and model are assigned together.
                _streamHandle = streamHandle;
                CurrentFileName.Value = fileName;
                CurrentSoundModel.Value = model;
                CurrentFileFormat.Value = $"{CurrentSoundModel.Value.TypeName}  {CurrentSoundModel.Value.BitDepth}bit  {string.Format("{0:N0}", CurrentSoundModel.Value.SampleRate)}Hz  {CurrentSoundModel.Value.Channels}ch";
                OnPlayStart?.Invoke(null, null);
                return true;
            }

            // ストリーム解放
            Bass.BASS_StreamFree(streamHandle);
            // On this path the new stream is freed and the shared state is cleared, but
            // OnPlayFailed is not raised.
            _streamHandle = 0;
            CurrentFileName.Value = string.Empty;
            CurrentSoundModel.Value = null;
            return false;
        }

        // 再生停止
        public static void Stop()
        {
            // Blocks the caller, polling every 50 ms until BASS no longer reports the channel as
            // playing, then frees it, clears the handle and raises OnPlayStop.
            if (_streamHandle != 0)
            {
                Bass.BASS_ChannelStop(_streamHandle);
                while (Bass.BASS_ChannelIsActive(_streamHandle) == BASSActive.BASS_ACTIVE_PLAYING)
                {
                    Thread.Sleep(50);
                }
                Bass.BASS_StreamFree(_streamHandle);
                _streamHandle = 0;
                OnPlayStop?.Invoke(null, null);
            }
        }

        // 一時停止
        public static void Pause()
        {
            // Only a playing channel is paused and reported, so repeated calls do nothing.
            if (_streamHandle != 0)
            {
                if (Bass.BASS_ChannelIsActive(_streamHandle) == BASSActive.BASS_ACTIVE_PLAYING)
                {
                    Bass.BASS_ChannelPause(_streamHandle);
                    OnPause?.Invoke(null, null);
                }
            }
        }

        // 再開
        public static void Resume()
        {
            if (_streamHandle != 0)
            {
                // Only a paused channel is resumed, so calling this while playing or stopped does
                // nothing.
                if (Bass.BASS_ChannelIsActive(_streamHandle) == BASSActive.BASS_ACTIVE_PAUSED)
                {
                    // Continues the paused channel from where it stopped.
                    Bass.BASS_ChannelPlay(_streamHandle, false);
                    OnResume?.Invoke(null, null);
                }
            }
        }

        /// <summary>
        /// デコード処理（再生中のみ）
        /// </summary>
        /// <param name="streamHandle"></param>
        /// <param name="buffer"></param>
        /// <returns>読み込んだバイト数</returns>
        private static int Decode(int streamHandle, ref float[] buffer)
        {
            // Returns 0 once the channel is no longer active, so the callers' scan loops see a
            // short read and finish.
            if (Bass.BASS_ChannelIsActive(streamHandle) != BASSActive.BASS_ACTIVE_PLAYING)
            {
                return 0;
            }
            // The length argument is a byte count, so the result is the number of bytes decoded,
            // or -1 on error.
            return Bass.BASS_ChannelGetData(streamHandle, buffer, buffer.Length);
        }

        /// <summary>
        /// 再生終了（次の曲へ）
        /// </summary>
        /// <param name="handle"></param>
        /// <param name="channel"></param>
        /// <param name="data"></param>
        /// <param name="user"></param>
        private static void EndSync(int handle, int channel, int data, IntPtr user)
        {
            // Runs on a BASS thread at the end of the stream: it polls every 200 ms until the
            // channel is stopped, raises OnPlayEnd, waits 500 ms, then frees the channel.
            for (BASSActive playState = Bass.BASS_ChannelIsActive(channel); playState != BASSActive.BASS_ACTIVE_STOPPED; playState = Bass.BASS_ChannelIsActive(channel))
            {
                Thread.Sleep(200);
            }
            OnPlayEnd?.Invoke(null, null);
            Thread.Sleep(500);
            Bass.BASS_StreamFree(channel);
        }

        /// <summary>
        /// 再生時の音量調整
        /// </summary>
        /// <param name="handle"></param>
        /// <param name="channel"></param>
        /// <param name="buffer"></param>
        /// <param name="length"></param>
        /// <param name="user"></param>
        private static void GainDSP(int handle, int channel, IntPtr buffer, int length, IntPtr user)
        {
            // Unity volume, empty blocks and null buffers are left untouched, so at 1.0 no copying
            // happens.
            if (CurrentVolume == 1.0f || length == 0 || buffer == IntPtr.Zero)
            {
                return;
            }

            // length is in bytes and samples are 32-bit floats because Play opens the stream with
            // BASS_SAMPLE_FLOAT; e.g. 8192 bytes is 2048 samples.
            var dstLen = length / sizeof(float);
            // The scratch array grows only when a larger block arrives and is reused after that.
            if ((_gainData == null) || (_gainData.Length < dstLen))
            {
                _gainData = new float[dstLen];
            }

            // Copies the block out, scales it and writes it back in place; at volume 0.5 a sample
            // of 0.8 becomes 0.4.
            Marshal.Copy(buffer, _gainData, 0, dstLen);

            for (int i = 0; i < dstLen; ++i)
            {
                _gainData[i] = _gainData[i] * CurrentVolume;
            }

            Marshal.Copy(_gainData, 0, buffer, dstLen);
        }

        // WavePeakDataが取れたときのハンドラ
        public delegate void GetWavePeakDataHandler(List<WavePeakData> wavePeaks);
        /// <summary>
        /// Raised with one WavePeakData per channel, both during a scan and when it finishes; the
        /// same list objects are passed each time and keep growing.
        /// </summary>
        public static event GetWavePeakDataHandler OnGetWavePeakData;

        // オーディオ再生関連のイベント
        public static event EventHandler OnPlayStart;
        public static event EventHandler OnPlayStop;
        /// <summary>
        /// Raised from EndSync, so handlers run on a BASS thread, not on the UI thread.
        /// </summary>
        public static event EventHandler OnPlayEnd;
        public static event EventHandler OnPause;
        public static event EventHandler OnResume;
        public static event EventHandler OnPlayFailed;

        /// <summary>
        /// レポート間隔
        /// </summary>
        public static readonly int WAVEPEAK_REPORT_INTERVAL = 1048576; // 1MB

        /// <summary>
        /// FFTFrequency2Indexで、何Hzを検出するか調べるためのリスト
        /// </summary>
        public static readonly List<int> FFT_FREQUENCIES = new() { 60, 125, 250, 500, 1000, 2000, 4000, 8000, 16000, };

        /// <summary>
        /// BASSの初期化完了フラグ
        /// </summary>
        private static bool _initialized = false;

        /// <summary>
        /// 再生時の音量調整用DSP
        /// </summary>
        private static DSPPROC _gainDSP = null;

        /// <summary>
        /// 再生終了検出用SYNCPROC。
        /// </summary>
        private static SYNCPROC _endSync = null;
        /// <summary>
        /// Sync handle returned by BASS_ChannelSetSync in Play.
        /// </summary>
        private static int _endSyncStatus = 0; //再生終了イベント
        /// <summary>
        /// Scratch samples for GainDSP, kept between calls to avoid an allocation on every block.
        /// </summary>
        private static float[] _gainData;
        /// <summary>
        /// Handle of the stream being played; 0 means none. Set only by a successful Play and
        /// cleared by Stop or a failed Play.
        /// </summary>
        private static int _streamHandle = 0;

        /// <summary>
        /// PeakメソッドとPowerメソッドのキャンセルトークン
        /// </summary>
        public static List<CancellationTokenSource> _cancelTokens = new();

        /// <summary>
        /// オーディオファイルの波形取得
        /// ※このメソッド自体はブロックしません
        /// </summary>
        /// <param name="fileName"></param>
        /// <param name="dataLength"></param>
        public static async void GetWavePeakData(string fileName, int dataLength)
        {
            // Cancels earlier scans first, so that only the newest scan raises events.
            foreach(var token in _cancelTokens)
            {
                token.Cancel();
            }
            CancellationTokenSource cancelToken = new CancellationTokenSource();
            // Added before the worker starts, so IsGettingWavePeakData becomes true at once.
            _cancelTokens.Add(cancelToken);

            List<WavePeakData> result = new();
            await Task.Run(() =>
            {
                // ファイル読み込み
                int handle = Bass.BASS_StreamCreateFile(fileName, 0, 0, BASSFlag.BASS_STREAM_DECODE | BASSFlag.BASS_SAMPLE_FLOAT);
                // If the file cannot be opened, result stays empty and the final event still fires
                // with an empty list unless the scan was cancelled.
                if (handle != 0)
                {
                    // チャンネル数取得
                    var info = Bass.BASS_ChannelGetInfo(handle);
                    Bass.BASS_ChannelGetLength(handle, BASSMode.BASS_POS_BYTE);
                    // Frames are bytes divided by 4 bytes per float sample times channels; e.g. 10
                    // s of 44.1 kHz stereo is 3,528,000 bytes / 8 = 441,000 frames.
                    long dataCount = Bass.BASS_ChannelGetLength(handle) / (4 * info.chans);
                    // Frames per output point, at least 1; e.g. 441,000 frames with dataLength
                    // 1000 gives 441. Because of the floor, the point count can come out a little
                    // above dataLength.
                    int interval = (int)Math.Max(1, Math.Floor((double)dataCount / (double)dataLength));

                    bool isEnd = false;
                    int readTotal = 0;
                    int readedSize = 0;
                    List<float> temporaryMaxValues = new List<float>();
                    List<float> temporaryMinValues = new List<float>();

                    // One result and one pair of running max/min values per channel; both start at
                    // 0, so a block of only positive samples still records a min of 0.
                    for (int i = 0; i < info.chans; i++)
                    {
                        result.Add(new WavePeakData());
                        temporaryMaxValues.Add(0.0f);
                        temporaryMinValues.Add(0.0f);
                    }

                    // 読み込みバッファ確保
                    float[] data = new float[interval * 4 * info.chans];

                    // 曲の最後まで繰り返す
                    while (isEnd == false)
                    {
                        if (cancelToken.IsCancellationRequested)
                        {
                            break;
                        }

                        // データ取得
                        readedSize = Decode(handle, ref data);
                        // A short read, or -1 on failure, marks the last block, which still adds a
                        // point.
                        if (readedSize < data.Length)
                        {
                            isEnd = true;
                        }

                        // 最大値、最小値取得
                        int offset = 0;
                        while (offset < readedSize)
                        {
                            // 最大値取得
                            for (int i = 0; i < info.chans; i++)
                            {
                                // Samples are interleaved, so consecutive offsets step through the
                                // channels in order.
                                temporaryMaxValues[i] = Math.Max(temporaryMaxValues[i], data[offset]);
                                temporaryMinValues[i] = Math.Min(temporaryMinValues[i], data[offset]);
                                offset++;
                            }
                        }

                        for (int i = 0; i < info.chans; i++)
                        {
                            // Clamped to [-1, 1] because float samples can go beyond full scale;
                            // the running values are then reset to 0 for the next block.
                            result[i].MaxDataList.Add(Math.Min(temporaryMaxValues[i], 1.0f));
                            result[i].MinDataList.Add(Math.Max(temporaryMinValues[i], -1.0f));
                            temporaryMaxValues[i] = 0.0f;
                            temporaryMinValues[i] = 0.0f;
                        }

                        // 指定した値分 読み込みしたら既定イベントハンドラを呼ぶ
                        readTotal += readedSize;
                        // Partial results go out roughly every 1,048,576 decoded bytes, raised
                        // from the worker thread.
                        if (readTotal > WAVEPEAK_REPORT_INTERVAL)
                        {
                            readTotal -= WAVEPEAK_REPORT_INTERVAL;
                            if (!cancelToken.IsCancellationRequested)
                            {
                                OnGetWavePeakData?.Invoke(result);
                            }
                        }
                    }

                    // 終了
                    if (handle != 0)
                    {
                        Bass.BASS_StreamFree(handle);
                    }
                }
            });
            // The final report runs after the worker finishes and is skipped when a newer scan has
            // cancelled this one.
            if (!cancelToken.IsCancellationRequested)
            {
                OnGetWavePeakData?.Invoke(result);
            }
            _cancelTokens.Remove(cancelToken);
        }

        /// <summary>
        /// Runs synchronously on the caller's thread and appends to the model's WaveMaxValues,
        /// WaveMinValues and WavePowerValues without clearing them first.
        /// </summary>
        public static void GetWavePower(SoundModel model)
        {
            int handle = Bass.BASS_StreamCreateFile(model.FileName, 0, 0, BASSFlag.BASS_STREAM_DECODE | BASSFlag.BASS_SAMPLE_FLOAT);
            if (handle == 0)
            {
                return;
            }
            var info = Bass.BASS_ChannelGetInfo(handle);
            Bass.BASS_ChannelGetLength(handle, BASSMode.BASS_POS_BYTE);
            long dataCount = Bass.BASS_ChannelGetLength(handle) / (4 * info.chans);
            // Ceiling division aims at one point per pixel of Config.PreviewWaveformImage_Width,
            // e.g. 441,000 frames / 200 = 2205.
            int interval = (int)Math.Ceiling((double)dataCount / (double)Config.PreviewWaveformImage_Width);

            // An odd interval above 1 is made even, e.g. 2205 becomes 2204, which can add a few
            // more points than the width.
            if(interval % 2 != 0 && interval != 1)
            {
                interval--;
            }

            bool isEnd = false;
            int readedSize = 0;
            int offset = 0;
            int chan = 0;
            float maxVal = 0.0f;
            float minVal = 0.0f;

            float[] data = new float[interval * 4 * info.chans];

            // 曲の最後まで繰り返す
            while (isEnd == false)
            {
                // データ取得
                readedSize = Decode(handle, ref data);
                if (readedSize < data.Length)
                {
                    isEnd = true;
                }

                // Unlike GetWavePeakData, one max/min pair covers all channels of a block
                // together.
                maxVal = 0.0f;
                minVal = 0.0f;
                offset = 0;
                while (offset < readedSize)
                {
                    // 最大値、最小値取得
                    chan = 0;
                    while (chan < info.chans)
                    {
                        maxVal = Math.Max(maxVal, data[offset]);
                        minVal = Math.Min(minVal, data[offset]);
                        chan++;
                        offset++;
                    }
                }
                // Both values are stored as magnitudes in 0..255, with the min negated; max 0.5
                // gives 127 and min -0.25 gives 63, after truncation.
                model.WaveMaxValues.Add((byte)(255.0f * Math.Clamp(maxVal, -1.0f, 1.0f)));
                model.WaveMinValues.Add((byte)(255.0f * -Math.Clamp(minVal, -1.0f, 1.0f)));
            }

            // 2048 floats hold the magnitude bins of a 4096-sample FFT; the stream is rewound
            // after the waveform pass so the FFT reads start at the beginning.
            float[] fft = new float[2048];
            List<byte> powers = new List<byte>();

            //fftデータ取得
            Bass.BASS_ChannelSetPosition(handle, 0);
            int ret = fft.Length * 8;
            // Continues while each FFT read consumes at least 16,384 bytes; the last, shorter read
            // still adds a value, so powers is never empty.
            while (ret >= fft.Length * 8)
            {
                ret = Bass.BASS_ChannelGetData(handle, fft, (int)BASSData.BASS_DATA_FFT4096);

                int index = 0;
                double low = 0;
                double mid = 0;
                double high = 0;
                foreach (var now in fft)
                {
                    // Converts the bin index to its frequency in Hz for this stream's sample rate.
                    int Hz = Utils.FFTIndex2Frequency(index, 4096, info.freq);
                    index++;
                    var power = (double)now;
                    // Bins quieter than -96 dB are ignored, e.g. a magnitude of 0.00001 is -100
                    // dB.
                    if ((float)(20 * Math.Log10(now)) < -96)
                    {
                        // 再生停止時の対策(fft 各値 -nan(ind) になる)
                        continue;
                    }
                    // At or below 100 Hz a bin counts fully as low. At 1000 Hz and above it counts
                    // fully as high, plus mid weighted by 1000/Hz (2000 Hz adds half). Between
                    // those, it is split linearly, e.g. 250 Hz adds 0.75 to low and 0.25 to mid.
                    if (Hz <= 100)
                    {
                        low += power;
                    }
                    else if (Hz >= 1000)
                    {
                        high += power;
                        mid += power * (1000 / (double)Hz);
                    }
                    else
                    {
                        low += power * (1 - ((double)Hz / 1000));
                        mid += power * ((double)Hz / 1000);
                    }
                }
                // The stored value is 255 times bottom/top, capped at 1; e.g. low = mid = high = 1
                // gives bottom 1.0 and top 2.8, so 91.
                var bottom = mid * 0.2 + high * 0.8;
                var top = low + mid + high * 0.8;
                if (bottom > top)
                    bottom = top;

                if (top != 0)
                {
                    powers.Add((byte)(255 * (bottom / top)));
                }
                else
                {
                    powers.Add(0);
                }
            }
            // Resamples powers to one value per waveform point: point i takes powers[(i+1)*P/N],
            // capped at the last index; with P=100 and N=200, point 199 maps to 100, which is
            // capped to 99.
            for (int i = 0; i < model.WaveMaxValues.Count; i++)
            {
                int listIndex = (int)(powers.Count * (double)(i + 1) / (double)model.WaveMaxValues.Count);
                if(listIndex >= powers.Count)
                {
                    listIndex = powers.Count - 1;
                }
                model.WavePowerValues.Add(powers[listIndex]);
            }

            if (handle != 0)
            {
                Bass.BASS_StreamFree(handle);
            }
        }

        /// <summary>
        /// 周波数スペクトラム取得
        /// </summary>
        public static List<float> GetSpectrumData()
        {
            // With no stream this returns FFT_FREQUENCIES.Count zeros; with a stream, one extra
            // trailing band can be appended.
            List<float> values = Enumerable.Repeat(0.0f, FFT_FREQUENCIES.Count).ToList();
            if (_streamHandle != 0)
            {
                // FFTデータ取得（4096サンプル → 2048値）
                float[] fft = Enumerable.Repeat(0.0f, 2048).ToArray();
                Bass.BASS_ChannelGetData(_streamHandle, fft, (int)BASSData.BASS_DATA_FFT4096);
                List<int> fftIndex = new();

                // ストリーム情報取得
                var info = Bass.BASS_ChannelGetInfo(_streamHandle);
                if (info != null)
                {
                    // 検出のためのFFTインデックスを取得
                    foreach (var frequency in FFT_FREQUENCIES)
                    {
                        // One bin index per band edge, found from the stream's sample rate.
                        fftIndex.Add(Utils.FFTFrequency2Index(frequency, 4096, info.freq));
                    }

                    List<float> audioData = fft.ToList();

                    //同じ帯域の値を配列から取得
                    for (int i = 0; i < fftIndex.Count; i++)
                    {
                        // Band 0 is the max of bins 0 through fftIndex[0] inclusive. Each later
                        // band takes bins from the previous edge up to its own edge, excluding it;
                        // edges 5 and 11 cover bins 5..10. A band whose edge equals the previous
                        // one stays 0.
                        if (i == 0)
                        {
                            values[i] = audioData.GetRange(0, fftIndex[0] + 1).Max();
                        }
                        else if (fftIndex[i] - fftIndex[i - 1] > 0)
                        {
                            values[i] = audioData.GetRange(fftIndex[i - 1], fftIndex[i] - fftIndex[i - 1]).Max();
                        }
                    }
                    // Bins above the last edge, excluding the final bin, form one extra value for
                    // frequencies above the top entry.
                    if (audioData.Count - fftIndex.Last() - 1 > 0)
                    {
                        values.Add(audioData.GetRange(fftIndex.Last(), audioData.Count - fftIndex.Last() - 1).Max());
                    }
                }
            }
            return values;
        }

        /// <summary>
        /// 無音時のスペクトラム取得
        /// </summary>
        public static List<float> GetSpectrumDataSilent()
        {
            // Same band count as GetSpectrumData with no stream, so callers can draw either result
            // the same way.
            return Enumerable.Repeat(0.0f, FFT_FREQUENCIES.Count).ToList();
        }
    }
}

/*
 * Holds one sound file's metadata, its per-column waveform summary and a reactive preview image.
 * CreateWaveBuffer turns the three waveform lists into a width × height byte image, one byte per
 * pixel, and publishes it through PreviewWaveformImageBuffer. In color mode, GetSpectrumColor maps
 * each column's power to a blue-to-red gradient. The copy constructor duplicates every value,
 * including the image, and GetSearchText builds a lower-cased string from the text fields for
 * searching.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Media;
using Reactive.Bindings;
using Ready.Components;

namespace Ready.Models
{
    public class SoundModel
    {
        #region モデルプロパティ

        public string FileName { get; set; } = string.Empty;

        public string DisplayName { get; set; } = string.Empty;

        public DateTime DateModified { get; set; } = DateTime.MinValue;

        public string TypeName { get; set; } = string.Empty;

        /// <summary>
        /// The numeric properties start at -1, and DateModified at DateTime.MinValue, until they
        /// are assigned.
        /// </summary>
        public long FileSize { get; set; } = -1;

        public int BitDepth { get; set; } = -1;

        public int BitRate { get; set; } = -1;

        public int SampleRate { get; set; } = -1;

        public int Channels { get; set; } = -1;

        public double Duration { get; set; } = -1;

        public string Title { get; set; } = string.Empty;

        public string Artist { get; set; } = string.Empty;

        public string Album { get; set; } = string.Empty;

        public string AlbumArtist { get; set; } = string.Empty;

        public string Genre { get; set; } = string.Empty;

        public string Disc { get; set; } = string.Empty;

        public string Track { get; set; } = string.Empty;

        public string Year { get; set; } = string.Empty;

        public string Comment { get; set; } = string.Empty;

        /// <summary>
        /// CreateWaveBuffer reads one byte per image column from this list and the next two by the
        /// same index, so their lengths must be at least WaveMaxValues.Count; 255 reaches a full
        /// half-height from the center row.
        /// </summary>
        public List<byte> WaveMaxValues { get; set; } = new List<byte>();

        public List<byte> WaveMinValues { get; set; } = new List<byte>();

        public List<byte> WavePowerValues { get; set; } = new List<byte>();

        /// <summary>
        /// Starts with no array; CreateWaveBuffer replaces it with a new one, which notifies
        /// subscribers.
        /// </summary>
        public ReactivePropertySlim<byte[]> PreviewWaveformImageBuffer { get; } = new ReactivePropertySlim<byte[]>();

        #endregion

        #region 非モデルプロパティ

        /// <summary>
        /// このオブジェクトがチェックされているかどうかを取得または設定します。
        /// </summary>
        public ReactivePropertySlim<bool> Checked { get; set; } = new ReactivePropertySlim<bool>(false);

        #endregion

        #region イニシャライザ

        /// <summary>
        /// 新しい SoundModel のインスタンスを作成します。
        /// </summary>
        public SoundModel() { }

        /// <summary>
        /// 新しい SoundModel のインスタンスを作成します。
        /// </summary>
        /// <param name="model">複製元のインスタンス。</param>
        public SoundModel(SoundModel model)
        {
            // Strings and value fields are assigned; the lists and the image get their own
            // storage, so later edits to one instance do not show in the other.
            FileName = model.FileName;
            DisplayName = model.DisplayName;
            DateModified = model.DateModified;
            TypeName = model.TypeName;
            FileSize = model.FileSize;
            BitDepth = model.BitDepth;
            BitRate = model.BitRate;
            SampleRate = model.SampleRate;
            Channels = model.Channels;
            Duration = model.Duration;
            Title = model.Title;
            Artist = model.Artist;
            Album = model.Album;
            AlbumArtist = model.AlbumArtist;
            Genre = model.Genre;
            Disc = model.Disc;
            Track = model.Track;
            Year = model.Year;
            Comment = model.Comment;
            WaveMaxValues.AddRange(model.WaveMaxValues);
            WaveMinValues.AddRange(model.WaveMinValues);
            WavePowerValues.AddRange(model.WavePowerValues);
            // The source's image must already be set, for example by CreateWaveBuffer, because its
            // Length is read here.
            PreviewWaveformImageBuffer.Value =
                new byte[model.PreviewWaveformImageBuffer.Value.Length];
            model.PreviewWaveformImageBuffer.Value.CopyTo(
                PreviewWaveformImageBuffer.Value,
                0);
            // Only the value is copied, so each instance keeps its own Checked property.
            Checked.Value = model.Checked.Value;
        }

        #endregion

        /// <summary>
        /// 検索に使用するテキストを取得します。
        /// </summary>
        public string GetSearchText()
        {
            // FileName, Disc, Track and Year are left out, and the lower-casing follows the
            // current culture.
            string text = "";

            text += DisplayName + " ";
            text += TypeName + " ";
            text += Title + " ";
            text += Artist + " ";
            text += Album + " ";
            text += AlbumArtist + " ";
            text += Genre + " ";
            text += Comment;

            return text.ToLower();
        }

        /// <summary>
        /// 指定したパワー値のスペクトル色を取得します。
        /// </summary>
        /// <param name="power">パワー値。</param>
        private Color GetSpectrumColor(byte power)
        {
            byte r = 0;
            byte g = 0;
            byte b = 0;

            // v scales power to 0..1; each channel is piecewise linear over quarters of 0..255,
            // e.g. power 64 gives r=0, g=255, b=254, and power 160 gives r=130, g=255, b=0, so the
            // color runs blue, cyan, green, yellow, red.
            double v = (double)power / 255;

            if (power > 191.25)
            {
                r = 255;
            }
            else if (power < 127.5)
            {
                r = 0;
            }
            else
            {
                r = (byte)(255 * ((v - 0.5) / 0.25));
            }

            if (power < 63.75)
            {
                g = (byte)(1020 * v);
            }
            else if (power > 191.25)
            {
                g = (byte)((-1020) * v + 1020);
            }
            else
            {
                g = 255;
            }

            if (power > 127.5)
            {
                b = 0;
            }
            else if (power < 63.75)
            {
                b = 255;
            }
            else
            {
                b = (byte)(-1020 * v + 510);
            }

            return Color.FromArgb(255, r, g, b);
        }

        /// <summary>
        /// 波形画像のバイト列を示す変数に、波形情報から新たな値を作成して格納します。
        /// </summary>
        public int CreateWaveBuffer()
        {
            // 背景色と線の色
            byte bgColor = Utility.GetColorIndex(Colors.Black);
            // Used for every waveform pixel when color mode is off.
            byte paceColor = Utility.GetColorIndex(Colors.LightGray);
            byte nullLineColor = Utility.GetColorIndex(Colors.Gray);

            // 波形イメージを背景色で塗りつぶす
            byte[] buffer =
                Enumerable.Repeat(bgColor,
                    Config.PreviewWaveformImage_Width * Config.PreviewWaveformImage_Height).ToArray();

            // 波形を書く
            int center = (int)Math.Floor((double)Config.PreviewWaveformImage_Height / 2);
            // Columns at or past WaveMaxValues.Count keep the background color.
            for (int i = 0; i < Config.PreviewWaveformImage_Width; i++)
            {
                if (i < WaveMaxValues.Count)
                {
                    // With height 100, center is 50; a max of 255 gives ps=0, and a min of 127
                    // gives pe=50+1+24=75, so rows 0 to 74 are filled. The Math.Min keeps pe
                    // inside the image.
                    int ps = center - (int)(center * (WaveMaxValues[i] / 255f));
                    int pe = Math.Min(center + 1 + (int)(center * (WaveMinValues[i] / 255f)),
                        Config.PreviewWaveformImage_Height);

                    // The gray center row is written after this span, so it always stays visible
                    // over the filled pixels.
                    for (int j = ps; j < pe; j++)
                    {
                        // The buffer is row-major: row j, column i.
                        int c = j * Config.PreviewWaveformImage_Width + i;
                        if (Config.PreviewWaveformImage_UseColor)
                        {
                            buffer[c] = Utility.GetColorIndex(
                                GetSpectrumColor(WavePowerValues[i]));
                        }
                        else
                        {
                            buffer[c] = paceColor;
                        }
                    }

                    // 振幅0の部分にNullラインを書く
                    buffer[center * Config.PreviewWaveformImage_Width + i] = nullLineColor;
                }
            }

            // 作成したバッファを関連づける
            PreviewWaveformImageBuffer.Value = buffer;

            // Always returns 0.
            return 0;
        }
    }
}

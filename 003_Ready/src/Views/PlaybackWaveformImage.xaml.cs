/*
 * Draws the current playback file's peak data as a waveform image sized to the control. A new file
 * name, or a resize while peaks are being fetched, asks BassManager for peaks at the control's
 * pixel width. The OnGetWavePeakData callback then redraws on the UI thread.
 */
using Ready.Components;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Documents;
using System.Windows.Media;
using System.Windows.Media.Imaging;

namespace Ready.Views
{
    public partial class PlaybackWaveformImage : UserControl
    {
        static public byte BACKGROUND_COLORINDEX = Utility.GetColorIndex(Color.FromRgb(21, 21, 21));
        static public byte WAVE_COLORINDEX = Utility.GetColorIndex(Colors.LightGray);
        static public byte CENTER_COLORINDEX = Utility.GetColorIndex(Colors.Gray);

        private string _fileName = string.Empty;

        public PlaybackWaveformImage()
        {
            InitializeComponent();

            BassManager.CurrentFileName.Subscribe(x =>
            {
                _fileName = x;
                // Peaks are requested with one column per pixel of the current width.
                BassManager.GetWavePeakData(_fileName, (int)this.ActualWidth);
            });
            BassManager.OnGetWavePeakData += x =>
            {
                // Drawing touches the image element, so it runs through the Dispatcher.
                Dispatcher.Invoke(() => DrawWaveform(x));
            };

            this.SizeChanged += (s, e) =>
            {
                if (System.IO.File.Exists(_fileName) && BassManager.IsGettingWavePeakData)
                {
                    BassManager.GetWavePeakData(_fileName, (int)this.ActualWidth);
                }
            };
        }

        public void DrawWaveform(List<Models.WavePeakData> wavePeaks)
        {
            var w = (int)ActualWidth;
            var h = (int)ActualHeight;
            if (w <= 0 || h <= 0) return;
            if (wavePeaks.Count == 0 || wavePeaks[0].MaxDataList.Count == 0) return;

            var buffer = Enumerable.Repeat(BACKGROUND_COLORINDEX, w * h).ToArray();

            // Each channel gets a strip of 2*BAND+1 rows: one center row plus BAND rows above and
            // below. For example, h=100 with two channels gives BAND=floor(98/4)=24 and centers at
            // rows 24 and 73.
            int BAND = (int)Math.Floor((h - wavePeaks.Count) / (wavePeaks.Count * 2d));
            for (int i = 0; i < wavePeaks.Count; i++)
            {
                var centerY = BAND + i * (BAND * 2 + 1);
                for (int n = 0; n < Math.Min(wavePeaks[i].MaxDataList.Count, w); n++)
                {
                    var pT = centerY - (int)(BAND * wavePeaks[i].MaxDataList[n]);
                    // Rows run from the scaled maximum above the center to the scaled minimum, so
                    // a negative minimum reaches below the center.
                    var pB = centerY + 1 - (int)(BAND * wavePeaks[i].MinDataList[n]);
                    for (int y = pT; y < pB; y++)
                    {
                        int p = y * w + n;
                        // Keeps writes inside the buffer when a peak's rows fall outside it.
                        if (p < buffer.Length && p >= 0)
                        {
                            buffer[p] = WAVE_COLORINDEX;
                        }
                    }
                    // Written after the wave so the center line shows over it.
                    buffer[centerY * w + n] = CENTER_COLORINDEX;
                }
            }

            var bmp = new WriteableBitmap(w, h, 96, 96, PixelFormats.Indexed8, BitmapPalettes.Halftone256);
            image.Source = bmp;
            // The buffer has one byte per pixel, so the stride equals the width.
            bmp.WritePixels(new Int32Rect(0, 0, w, h), buffer, w, 0);
        }
    }
}

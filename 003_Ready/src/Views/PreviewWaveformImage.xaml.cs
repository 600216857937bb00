/*
 * Shows a fixed-size preview waveform for whichever SoundModel is the data context. Each pixel
 * buffer that model publishes is copied into one reused bitmap.
 */
using Ready.Components;
using Ready.Models;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Media.Imaging;

namespace Ready.Views
{
    public partial class PreviewWaveformImage : UserControl
    {
        private WriteableBitmap _bitmap;

        public PreviewWaveformImage()
        {
            InitializeComponent();

            // The bitmap is built once at the configured size and never resized, so incoming
            // buffers must match that size.
            _bitmap = new WriteableBitmap(Config.PreviewWaveformImage_Width, Config.PreviewWaveformImage_Height, 96, 96, PixelFormats.Indexed8, BitmapPalettes.Halftone256);
            this.image.Width = Config.PreviewWaveformImage_Width;
            this.image.Height = Config.PreviewWaveformImage_Height;
            this.image.Source = _bitmap;

            this.DataContextChanged += (s, e) =>
            {
                var soundModel = e.NewValue as SoundModel;
                if (soundModel != null)
                {
                    // Each new SoundModel context adds a subscription, and its buffers are written
                    // on the UI thread through the Dispatcher.
                    soundModel.PreviewWaveformImageBuffer.Subscribe(x =>
                    {
                        this.Dispatcher.Invoke(() =>
                        {
                            // Null or too-short buffers are skipped. One byte per pixel with a
                            // stride equal to the width is expected.
                            if (x != null && x.Length >= Config.PreviewWaveformImage_Width * Config.PreviewWaveformImage_Height)
                            {
                                _bitmap.WritePixels(new Int32Rect(0, 0, Config.PreviewWaveformImage_Width, Config.PreviewWaveformImage_Height), x, Config.PreviewWaveformImage_Width, 0);
                            }
                        });
                    });
                }
            };
        }
    }
}

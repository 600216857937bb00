/*
 * Draws a row of vertical spectrum bars, one per entry of BassManager.FFT_FREQUENCIES, into an
 * 8-bit indexed bitmap shown by the image element. DrawSpectrum turns each level into a bar
 * height, lets falling bars drop gradually, fills a fresh colour buffer and copies it into
 * _bitmap. TestDraw fills every bar to full height. Both drawing methods use _bitmap, which only
 * the SizeChanged handler creates, so that event must fire before either is called.
 */
using Ready.Components;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Media.Imaging;
using System.Windows.Media;
using System.Windows.Threading;
using System.Windows.Controls;


namespace Ready.Views
{
    public partial class SpectrumImage : UserControl
    {
        public bool IsSilent { get; private set; } = true;

        /// <summary>
        /// Holds each bar's height in pixels from one DrawSpectrum call to the next, so the
        /// fall-off can work; every bar starts at zero.
        /// </summary>
        private List<int> _lineHeightList = Enumerable.Repeat(0, BassManager.FFT_FREQUENCIES.Count).ToList();

        private static readonly int LINE_WIDTH = 3; //barの幅

        private static readonly int LINE_INTERVAL = 2; //間隔

        private static readonly int LINE_FALLSPEED = 2;

        /// <summary>
        /// The bars and the gaps between them set the width; with 10 frequencies it is 3*10 + 9*2 =
        /// 48 pixels.
        /// </summary>
        private static readonly int IMAGE_WIDTH = LINE_WIDTH * BassManager.FFT_FREQUENCIES.Count
            + (BassManager.FFT_FREQUENCIES.Count - 1) * LINE_INTERVAL;

        private static readonly int IMAGE_HEIGHT = 20;

        private static readonly byte LINE_COLORINDEX = Utility.GetColorIndex(Colors.LightGray);
        
        private static readonly byte BACKGROUND_COLORINDEX = Utility.GetColorIndex(Colors.Transparent);

        private WriteableBitmap _bitmap;

        private byte[] _colorBuffer;

        public SpectrumImage()
        {
            InitializeComponent();
            Width = IMAGE_WIDTH;
            Height = IMAGE_HEIGHT;

            // A new bitmap is created on every size change, but its size always comes from the
            // constants.
            SizeChanged += (s, e) => CreateBitmap();
        }

        private void CreateBitmap()
        {
            //取り敢えず256色の、背景が透明なカラーパレットを使う。

            _bitmap = new WriteableBitmap(
                IMAGE_WIDTH,
                IMAGE_HEIGHT,
                96,
                96,
                PixelFormats.Indexed8,
                BitmapPalettes.Halftone256Transparent);
        }

        public void TestDraw()
        {
            //全てを背景色にする。
            _colorBuffer = Enumerable.Repeat(BACKGROUND_COLORINDEX, IMAGE_WIDTH * IMAGE_HEIGHT).ToArray();

            var num = 0;

            for (int i = 0; i < BassManager.FFT_FREQUENCIES.Count; i++)
            {
                //全バーをMAX値で描画する
                for (int j = 0; j < IMAGE_HEIGHT; j++)
                    for (int a = 0; a < LINE_WIDTH; a++)
                        _colorBuffer[((j) * IMAGE_WIDTH) + num + a] = LINE_COLORINDEX;

                num += LINE_WIDTH + LINE_INTERVAL;
            }

            //ビットマップに書き込み
            _bitmap.WritePixels(new Int32Rect(0, 0, IMAGE_WIDTH, IMAGE_HEIGHT), _colorBuffer, IMAGE_WIDTH, 0);
            image.Source = _bitmap;
        }

        public void DrawSpectrum(List<float> fftData)
        {
            //全てを背景色にする。
            _colorBuffer = Enumerable.Repeat(BACKGROUND_COLORINDEX, IMAGE_WIDTH * IMAGE_HEIGHT).ToArray();

            // Holds the left pixel column of the current bar and moves on by bar width plus gap
            // after each bar.
            var num = 0;
            
            for (int i = 0; i < BassManager.FFT_FREQUENCIES.Count; i++)
            {
                //Y軸変換をここで行う。
                //デシベル値をバーの高さに変換
                var lineHeight = (int)(IMAGE_HEIGHT * (1 + Utility.GetDecibel(fftData[i]) / 100));

                //上昇時は即座に更新し、下降時はLINE_FALLSPEEDずつ落下させる（0未満にはしない）
                if (lineHeight >= _lineHeightList[i])
                    _lineHeightList[i] = lineHeight;
                else
                    _lineHeightList[i] = System.Math.Max(_lineHeightList[i] - LINE_FALLSPEED, 0);

                // Row 0 is the top, so the bar fills only the bottom rows; each pixel's index is
                // row * IMAGE_WIDTH + column, one byte per pixel.
                for (int j = IMAGE_HEIGHT - _lineHeightList[i]; j < IMAGE_HEIGHT; j++)
                    for (int a = 0; a < LINE_WIDTH; a++)
                        _colorBuffer[((j) * IMAGE_WIDTH) + num + a] = LINE_COLORINDEX;

                num += LINE_WIDTH + LINE_INTERVAL;
            }

            //ビットマップに書き込み
            _bitmap.WritePixels(new Int32Rect(0, 0, IMAGE_WIDTH, IMAGE_HEIGHT), _colorBuffer, IMAGE_WIDTH, 0);
            image.Source = _bitmap;

            // IsSilent is true only once every bar has fallen to zero, so a fading bar still
            // counts as sound.
            IsSilent = !_lineHeightList.Where(x => x != 0).Any();
        }
    }
}

using Ready.Components;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Threading;

namespace Ready.Views
{
    /// <summary>
    /// Playback panel: play / pause-resume / stop buttons, the current time, the playing file and
    /// its format, the spectrum and waveform of the playing sound, auto-play and volume. The play
    /// button only raises OnPlayButtonClicked; the window decides what to play.
    /// </summary>
    public partial class TransportControl : UserControl
    {
        public event EventHandler OnPlayButtonClicked;

        /// <summary>
        /// Refreshes the time and the spectrum while the control is shown.
        /// </summary>
        private readonly DispatcherTimer _timer = new() { Interval = TimeSpan.FromMilliseconds(50) };

        public TransportControl()
        {
            InitializeComponent();

            BassManager.OnPlayStart += (s, e) => ShowState("Playing", "Pause");
            BassManager.OnResume += (s, e) => ShowState("Playing", "Pause");
            BassManager.OnPause += (s, e) => ShowState("Paused", "Resume");
            BassManager.OnPlayStop += (s, e) => ShowState("Stopped", "Pause");
            BassManager.OnPlayEnd += (s, e) => ShowState("Ended", "Pause");
            BassManager.OnPlayFailed += (s, e) => ShowState("Cannot play", "Pause");

            _timer.Tick += (s, e) => UpdatePlayback();
            Loaded += (s, e) => _timer.Start();
            Unloaded += (s, e) => _timer.Stop();
        }

        /// <summary>
        /// OnPlayEnd comes from the audio library's own thread, so every state change is shown
        /// through the dispatcher.
        /// </summary>
        private void ShowState(string state, string pauseLabel)
        {
            Dispatcher.InvokeAsync(() =>
            {
                stateText.Text = state;
                pauseButton.Content = pauseLabel;
            });
        }

        private void UpdatePlayback()
        {
            timeText.Text = Utility.GetDurationString(BassManager.CurrentTime);
            // After playback stops the bars are fed silence until they have fallen to zero.
            if (BassManager.IsPlaying)
            {
                spectrumImage.DrawSpectrum(BassManager.GetSpectrumData());
            }
            else if (!spectrumImage.IsSilent)
            {
                spectrumImage.DrawSpectrum(BassManager.GetSpectrumDataSilent());
            }
        }

        private void playButton_Click(object sender, RoutedEventArgs e)
        {
            OnPlayButtonClicked?.Invoke(this, EventArgs.Empty);
        }

        private void pauseButton_Click(object sender, RoutedEventArgs e)
        {
            if (BassManager.IsPlaying)
            {
                BassManager.Pause();
            }
            else
            {
                BassManager.Resume();
            }
        }

        private void stopButton_Click(object sender, RoutedEventArgs e)
        {
            BassManager.Stop();
        }
    }
}

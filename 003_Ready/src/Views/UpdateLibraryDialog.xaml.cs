using Ready.Components;
using Ready.Models;
using Reactive.Bindings;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows;

namespace Ready.Views
{
    /// <summary>
    /// Rescans one folder of a library with CreateLibraryDialog's scan, and replaces the
    /// stored sounds and directories of that folder with what the scan found.
    /// </summary>
    public partial class UpdateLibraryDialog : Window
    {
        private bool _isProcessing = false;
        private bool _isCanceled = false;
        private string _root = string.Empty;
        private string _directory = string.Empty;

        public ReactivePropertySlim<double> Information_ProgressMax { get; } = new ReactivePropertySlim<double>();
        public ReactivePropertySlim<double> Information_ProgressValue { get; } = new ReactivePropertySlim<double>();
        public ReactivePropertySlim<string> Information_ProgressText { get; } = new ReactivePropertySlim<string>();

        public UpdateLibraryDialog()
        {
            InitializeComponent();

            // The progress bindings in the XAML resolve to this window's own properties.
            DataContext = this;
        }

        /// <param name="root">The library root the folder is stored under.</param>
        /// <param name="directory">The folder to rescan: the root itself or a folder below it.</param>
        public void SetPath(string root, string directory)
        {
            _root = root;
            _directory = directory;
            pathText.Text = directory;
        }

        public async void UpdateFilesInDatabase()
        {
            if (!Directory.Exists(_directory)) return;

            _isProcessing = true;

            updateButton.IsEnabled = false;
            progressText.Visibility = Visibility.Visible;
            progressBar.Visibility = Visibility.Visible;

            string root = _root;
            string directory = _directory;
            List<SoundModel> models = new List<SoundModel>();
            HashSet<string> dirs = new HashSet<string>();

            await System.Threading.Tasks.Task.Run(() =>
            {
                if (!CreateLibraryDialog.ScanSounds(directory, models, dirs, Information_ProgressMax,
                    Information_ProgressValue, Information_ProgressText, () => _isCanceled)) return;

                Information_ProgressText.Value = "Save Library...";

                DatabaseManager.DeleteSounds(root, directory);
                if (DatabaseManager.InsertSounds(models, root))
                {
                    Information_ProgressText.Value = "COMPLETED";
                }
                else
                {
                    Information_ProgressText.Value = "ERROR OCCURRED";
                }
            });

            // Directories are replaced on the UI thread, where the library tree is rebuilt.
            if (!_isCanceled)
            {
                DatabaseManager.DeleteDirectories(root, directory);
                DatabaseManager.InsertDirectories(dirs.ToList(), root);
            }

            cancelButton.Content = "Close";
            _isProcessing = false;
        }

        private void updateButton_Click(object sender, RoutedEventArgs e)
        {
            UpdateFilesInDatabase();
        }

        private void cancelButton_Click(object sender, RoutedEventArgs e)
        {
            // While a scan runs, Cancel only raises the flag that the scan loop reads.
            if (_isProcessing == true)
            {
                _isCanceled = true;
            }
            else
            {
                Close();
            }
        }
    }
}

/*
 * A window that builds a sound library from a chosen folder. The folder comes from the text box,
 * the folder picker or a drag and drop. Create runs AddFilesToDatabase, which locks the inputs and
 * scans the folder with ScanSounds on a worker thread. Progress is reported through the three
 * reactive properties. If the scan is not canceled, the sounds and then their folders are saved
 * with DatabaseManager. The shared _isProcessing and _isCanceled flags decide what the Cancel
 * button and the Enter key do.
 */
using Microsoft.WindowsAPICodePack.Dialogs;
using Ready.Components;
using Ready.Models;
using Reactive.Bindings;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows;
using System.Windows.Input;

namespace Ready.Views
{
	/// <summary>
	/// Interaction logic for CreateLibraryDialog.xaml
	/// </summary>
	public partial class CreateLibraryDialog : Window
	{
		/// <summary>
		/// True from the start of a scan until it ends. While it is set, Cancel asks to stop
		/// instead of closing and Enter does nothing.
		/// </summary>
		private bool _isProcessing = false;
		/// <summary>
		/// Set by Cancel during a scan and read through the lambda passed to ScanSounds and again
		/// before each save step.
		/// </summary>
		private bool _isCanceled = false;

		/// <summary>
		/// Bound through DataContext = this and written from the worker thread while scanning.
		/// </summary>
		public ReactivePropertySlim<double> Information_ProgressMax { get; } = new ReactivePropertySlim<double>();
		public ReactivePropertySlim<double> Information_ProgressValue { get; } = new ReactivePropertySlim<double>();
		public ReactivePropertySlim<string> Information_ProgressText { get; } = new ReactivePropertySlim<string>();

		public CreateLibraryDialog()
		{
			InitializeComponent();

			DataContext = this;
		}

		/// <summary>
		/// Setting Database Path
		/// </summary>
		/// <param name="path">Set initial Database Path</param>
		public void SetPath(string path)
		{
			pathTextBox.Text = path;
		}

		private void pathButton_Click(object sender, RoutedEventArgs e)
		{
			var dialog = new CommonOpenFileDialog("Select Folder")
			{
				IsFolderPicker = true
			};

			if (dialog.ShowDialog() == CommonFileDialogResult.Ok)
			{
				pathTextBox.Text = dialog.FileName;
			}
		}

		public async void AddFilesToDatabase()
		{
			// This repeats the check in createButton_Click because the method is public.
			if (!Directory.Exists(pathTextBox.Text)) return;

			_isProcessing = true;

			pathTextBox.IsEnabled = false;
			pathButton.IsEnabled = false;
			createButton.IsEnabled = false;
			progressText.Visibility = Visibility.Visible;
			progressBar.Visibility = Visibility.Visible;

			string root = pathTextBox.Text;
			List<SoundModel> models = new List<SoundModel>();
			HashSet<string> dirs = new HashSet<string>();

			// The scan and the sound insert run off the UI thread, so the window stays responsive.
			// The controls are touched only before and after the await.
			await System.Threading.Tasks.Task.Run(() =>
			{
				if (!ScanSounds(root, models, dirs, Information_ProgressMax, Information_ProgressValue,
					Information_ProgressText, () => _isCanceled)) return;

				if (!_isCanceled)
				{
					this.Information_ProgressText.Value = "Save Library...";

					if (DatabaseManager.InsertSounds(models, root))
					{
						this.Information_ProgressText.Value = "COMPLETED";
					}
					else
					{
						this.Information_ProgressText.Value = "ERROR OCCURRED";
					}
				}
			});

			// Directories are saved after the sounds, back on the UI thread, and are skipped on
			// cancel.
			if (!_isCanceled) DatabaseManager.InsertDirectories(dirs.ToList(), root);

			// With _isProcessing cleared, clicking this button now closes the window.
			cancelButton.Content = "Close";
			_isProcessing = false;
		}

		/// <summary>
		/// Walks every file under folder and adds each readable sound to models and its folder to
		/// dirs, showing the progress in the three properties. Returns false when isCanceled turned
		/// true; UpdateLibraryDialog scans with it too.
		/// </summary>
		internal static bool ScanSounds(string folder, List<SoundModel> models, HashSet<string> dirs,
			ReactivePropertySlim<double> progressMax, ReactivePropertySlim<double> progressValue,
			ReactivePropertySlim<string> progressText, Func<bool> isCanceled)
		{
			var files = Directory.EnumerateFiles(folder, "*.*", SearchOption.AllDirectories);
			progressMax.Value = files.Count();

			foreach (var path in files)
			{
				progressText.Value = path;
				progressValue.Value++;

				if (BassManager.IsSoundFile(path))
				{
					// Get Sound(File) Infomation
					SoundModel model = BassManager.GetSoundModel(path);

					if (model != null)
					{
						// Get Wave Power(Amount)
						BassManager.GetWavePower(model);

						models.Add(model);
						// The set keeps each folder once, so ten sounds in one folder add a single
						// entry.
						dirs.Add(Path.GetDirectoryName(path));
					}
				}

				// Cancel is checked after the current file is handled, so that file is still added
				// before the scan stops.
				if (isCanceled())
				{
					progressText.Value = "CANCELED";
					return false;
				}
			}
			return true;
		}

		private void createButton_Click(object sender, RoutedEventArgs e)
		{
			if (Directory.Exists(pathTextBox.Text))
			{
				AddFilesToDatabase();
			}
		}

		private void cancelButton_Click(object sender, RoutedEventArgs e)
		{
			if (_isProcessing == true)
			{
				_isCanceled = true;
			}
			else
			{
				Close();
			}
		}

		private void Window_Drop(object sender, DragEventArgs e)
		{
			if (e.Data.GetDataPresent(DataFormats.FileDrop, true))
			{
				var paths = (string[])e.Data.GetData(DataFormats.FileDrop);

				// Only the first dropped item is used, and only if it is a folder.
				if (Directory.Exists(paths.First()))
				{
					pathTextBox.Text = paths.First();
				}
			}
		}

		private void Window_PreviewKeyDown(object sender, KeyEventArgs e)
		{
			// Enter closes the window only when no scan is running.
			if (_isProcessing == false && e.Key == Key.Enter)
			{
				Close();
			}
		}
	}
}

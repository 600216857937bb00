/*
 * Main window that ties a single view model to the browse, library and transport controls and
 * persists layout and settings between runs. On load it starts the database and audio managers,
 * binds the view model's collections to the browse control, fills the directory list and then
 * applies config.xml from the application data folder. On closing it frees both managers and
 * writes config.xml back, using the same Layout and Setting element names that loading reads.
 * Keyboard handling maps Ctrl+F to the search box and, without modifiers, the digit, numpad and
 * plus/minus keys to play, seek, stop and volume changes.
 */
using System;
using System.IO;
using System.Diagnostics;
using System.Linq;
using System.Xml.Linq;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;
using System.Windows.Input;
using System.Windows.Controls;
using MahApps.Metro.Controls;
using Ready.Components;
using Ready.Models;
using Ready.ViewModels;
using Ready.Views;

namespace Ready
{
    public partial class MainWindow : MetroWindow
    {
        /// <summary>
        /// The one view model for the window; it becomes the DataContext and supplies the lists
        /// handed to the browse control, and every UI handler below forwards to it.
        /// </summary>
        ViewModel _vm = new ViewModel();

        public MainWindow()
        {
            InitializeComponent();
        }

        /// <summary>
        /// A missing file leaves all current values untouched, and each parse call gets the current
        /// value as its fallback, so an absent element keeps what was there. Elements under the
        /// root other than Layout and Setting are skipped. An exception shows its message and stops
        /// reading, but values assigned before the failure stay applied.
        /// </summary>
        void LoadConfig()
        {
            var path = Path.Combine(Utility.GetApplicationDataFolderPath(), "config.xml");
            if (File.Exists(path) == false)
                return;

            try
            {
                var doc = XDocument.Load(path);
                foreach (var el in doc.Root.Elements())
                {
                    if (el.Name == "Layout")
                    {
                        Top = Utility.ParseDoubleElement(el, "WindowTop", Top);
                        Left = Utility.ParseDoubleElement(el, "WindowLeft", Left);
                        Width = Utility.ParseDoubleElement(el, "WindowWidth", Width);
                        Height = Utility.ParseDoubleElement(el, "WindowHeight", Height);
                        // Only a true value changes the state; false leaves whatever state the
                        // window already has.
                        if (Utility.ParseBoolElement(el, "IsMaximized", false))
                            WindowState = WindowState.Maximized;
                        libraryPane.Width = Utility.ParseGridLengthElement(el, "LibraryPaneWidth", libraryPane.Width);
                        // The element is named TransformPaneHeight although it sizes the transport
                        // pane; SaveConfig writes the same name, so the two must change together.
                        transportPane.Height = Utility.ParseGridLengthElement(el, "TransformPaneHeight", transportPane.Height);
                        // Each column key K is stored as ColumnWidth_K and ColumnVisible_K, so the
                        // names follow whatever keys Config.ColumnDatas holds at the time.
                        foreach (var data in Config.ColumnDatas)
                        {
                            var width = Utility.ParseDoubleElement(el, string.Format("ColumnWidth_{0}", data.Key), data.Value.ColumnWidth);
                            var visible = Utility.ParseBoolElement(el, string.Format("ColumnVisible_{0}", data.Key), data.Value.ColumnVisible);
                            Config.SetColumnWidth(data.Key, width);
                            Config.SetColumnVisible(data.Key, visible);
                        }
                    }
                    else if (el.Name == "Setting")
                    {
                        Config.Playback_AutoPlay.Value = Utility.ParseBoolElement(el, "Playback_AutoPlay", Config.Playback_AutoPlay.Value);
                        Config.Playback_Volume.Value = Utility.ParseFloatElement(el, "Playback_Volume", Config.Playback_Volume.Value);
                        Config.SearchResultMax = Utility.ParseIntElement(el, "SearchResultMax", Config.SearchResultMax);
                        Config.HistoryMax = Utility.ParseIntElement(el, "HistoryMax", Config.HistoryMax);
                        Config.PreviewWaveformImage_UseColor = Utility.ParseBoolElement(el, "PreviewWaveformImage_UseColor", Config.PreviewWaveformImage_UseColor);
                    }
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
        }

        /// <summary>
        /// Builds a fresh document on every call and overwrites the file, so anything in the old
        /// file that is not written here is lost. A failed save only shows the exception message.
        /// </summary>
        void SaveConfig()
        {
            var path = Path.Combine(Utility.GetApplicationDataFolderPath(), "config.xml");
            var doc = new XDocument(new XDeclaration("1.0", "utf-8", "yes"));
            doc.Add(new XElement("Config"));

            var layout = new XElement("Layout");
            layout.Add(new XElement("WindowTop", Top));
            layout.Add(new XElement("WindowLeft", Left));
            // The rendered ActualWidth and ActualHeight are saved, and LoadConfig later assigns
            // them back to Width and Height.
            layout.Add(new XElement("WindowWidth", ActualWidth));
            layout.Add(new XElement("WindowHeight", ActualHeight));
            layout.Add(new XElement("IsMaximized", WindowState == WindowState.Maximized));
            layout.Add(new XElement("LibraryPaneWidth", libraryPane.Width));
            layout.Add(new XElement("TransformPaneHeight", transportPane.Height));
            foreach (var data in Config.ColumnDatas)
            {
                layout.Add(new XElement(string.Format("ColumnWidth_{0}", data.Key), data.Value.ColumnWidth));
                layout.Add(new XElement(string.Format("ColumnVisible_{0}", data.Key), data.Value.ColumnVisible));
            }
            doc.Root.Add(layout);

            var setting = new XElement("Setting");
            setting.Add(new XElement("Playback_AutoPlay", Config.Playback_AutoPlay.Value));
            setting.Add(new XElement("Playback_Volume", Config.Playback_Volume.Value));
            setting.Add(new XElement("SearchResultMax", Config.SearchResultMax));
            setting.Add(new XElement("HistoryMax", Config.HistoryMax));
            setting.Add(new XElement("PreviewWaveformImage_UseColor", Config.PreviewWaveformImage_UseColor));
            doc.Root.Add(setting);

            try
            {
                doc.Save(path);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
            }
        }

        /// <summary>
        /// The database and audio managers are started before the view model is bound and used.
        /// Config is applied last, after the directory list has been filled.
        /// </summary>
        private void Window_Loaded(object sender, RoutedEventArgs e)
        {
            DatabaseManager.Init();
            BassManager.Init(-1, 48000);

            DataContext = _vm;
            // The second items source is passed as null.
            browseControl.SetItemsSources(_vm.SearchResultModels, null, _vm.CheckedModels, _vm.HistoryModels);
            _vm.UpdateDirectoryModels();
            LoadConfig();
        }

        /// <summary>
        /// The managers are freed before SaveConfig, which reads only window properties and Config,
        /// not the freed managers.
        /// </summary>
        private void Window_Closing(object sender, CancelEventArgs e)
        {
            DatabaseManager.Free();
            BassManager.Free();
            SaveConfig();
        }

        private void Window_PreviewKeyDown(object sender, KeyEventArgs e)
        {
            // The modifier check is an exact match, so Ctrl+Shift+F or any other combination falls
            // through both branches and does nothing.
            if (Keyboard.Modifiers == ModifierKeys.Control)
            {
                if (e.Key == Key.F)
                    browseControl.FocusSearchTextBox();
            }
            else if (Keyboard.Modifiers == ModifierKeys.None)
            {
                // Bare keys are ignored while a search keyword is being typed, so digits and space
                // reach the text box instead of controlling playback.
                if (Config.IsInputtingSearchKeyword)
                    return;

                switch (e.Key)
                {
                    case Key.Space:
                    case Key.D5:
                    case Key.NumPad5:
                        // Plays only when exactly one item is selected; no selection or a
                        // multi-selection does nothing.
                        var models = browseControl.GetSelectedModels();
                        if (models != null && models.Count == 1)
                            _vm.PlaySound(models.First());
                        break;

                    case Key.D1:
                    case Key.NumPad1:
                        // Seeks back by 5% of the current sound's duration, so a duration of 60
                        // moves the position back by 3. Seeking happens only while playing.
                        if (BassManager.IsPlaying)
                            BassManager.CurrentTime -= BassManager.CurrentSoundModel.Value.Duration * 0.05;
                        break;

                    case Key.D3:
                    case Key.NumPad3:
                        if (BassManager.IsPlaying)
                            BassManager.CurrentTime += BassManager.CurrentSoundModel.Value.Duration * 0.05;
                        break;

                    case Key.D4:
                    case Key.NumPad4:
                    case Key.Decimal:
                    case Key.OemPeriod:
                        // Jumps back to the start, but only while a sound is playing.
                        if (BassManager.IsPlaying)
                            BassManager.CurrentTime = 0;
                        break;

                    case Key.D7:
                    case Key.NumPad7:
                        // Finer seek than the 1 and 3 keys: 2% of the duration, so 60 moves by
                        // 1.2.
                        if (BassManager.IsPlaying)
                            BassManager.CurrentTime -= BassManager.CurrentSoundModel.Value.Duration * 0.02;
                        break;

                    case Key.D9:
                    case Key.NumPad9:
                        if (BassManager.IsPlaying)
                            BassManager.CurrentTime += BassManager.CurrentSoundModel.Value.Duration * 0.02;
                        break;

                    case Key.Escape:
                    case Key.D0:
                    case Key.NumPad0:
                        // Stops whether or not anything is playing.
                        BassManager.Stop();
                        break;

                    case Key.Add:
                    case Key.OemPlus:
                        // Volume rises in steps of 0.1 and is clamped at 1.0, so 0.95 becomes 1.0
                        // rather than 1.05.
                        Config.Playback_Volume.Value = Math.Min(1.0f, Config.Playback_Volume.Value + 0.1f);
                        break;

                    case Key.Subtract:
                    case Key.OemMinus:
                        // The lower clamp at 0 keeps float rounding from the 0.1 steps from going
                        // below zero.
                        Config.Playback_Volume.Value = Math.Max(0, Config.Playback_Volume.Value - 0.1f);
                        break;
                }
            }
        }

        private void browseControl_OnInputSearchKeyword(string keyword)
        {
            _vm.SearchByKeyword(keyword);
        }

        private void browseControl_OnItemDoubleClick(SoundModel model)
        {
            _vm.PlaySound(model);
        }

        private void browseControl_OnItemSelectionChanged(List<SoundModel> models)
        {
            // Selecting a single item plays it right away only when auto-play is on; otherwise
            // playback waits for a double-click, the play button or a key.
            if (models != null && models.Count == 1 && Config.Playback_AutoPlay.Value)
                _vm.PlaySound(models.First());
        }

        private void browseControl_OnItemCheckChanged(List<SoundModel> models)
        {
            _vm.ToggleCheck(models);
        }

        private void browseControl_OnItemUncheck(List<SoundModel> models)
        {
            _vm.Uncheck(models);
        }

        private void browseControl_OnClearCheckButtonClick(object sender, EventArgs e)
        {
            _vm.ClearCheck();
        }

        private void browseControl_OnClearHistoryButtonClick(object sender, EventArgs e)
        {
            _vm.ClearHistory();
        }

        private void LibraryControl_OnLibrarySelectionChanged(object sender, DirectoryModel model)
        {
            // The directory's FileName is what the search is keyed on.
            _vm.SearchByDirectory(model.FileName);
        }

        private void TransportControl_OnPlayButtonClicked(object sender, EventArgs e)
        {
            var models = browseControl.GetSelectedModels();
            if (models != null && models.Count == 1)
                _vm.PlaySound(models.First());
        }

        /// <summary>
        /// Refreshes the check mark from Config each time the menu opens, since Config can be
        /// changed by the click handler or by loading.
        /// </summary>
        private void mainMenuItem_SubmenuOpened(object sender, RoutedEventArgs e)
        {
            coloredMenuItem.IsChecked = Config.PreviewWaveformImage_UseColor;
        }

        private void searchResultMaxMenuItem_SubmenuOpened(object sender, RoutedEventArgs e)
        {
            // All items are cleared first so that only one stays checked. Any value not in the
            // list, including one read from the config file, checks No limit.
            searchResultMaxMenuItem_500.IsChecked = false;
            searchResultMaxMenuItem_1000.IsChecked = false;
            searchResultMaxMenuItem_5000.IsChecked = false;
            searchResultMaxMenuItem_10000.IsChecked = false;
            searchResultMaxMenuItem_NoLimit.IsChecked = false;
            switch (Config.SearchResultMax)
            {
                case 500: searchResultMaxMenuItem_500.IsChecked = true; break;
                case 1000: searchResultMaxMenuItem_1000.IsChecked = true; break;
                case 5000: searchResultMaxMenuItem_5000.IsChecked = true; break;
                case 10000: searchResultMaxMenuItem_10000.IsChecked = true; break;
                default: searchResultMaxMenuItem_NoLimit.IsChecked = true; break;
            }
        }

        private void historyMaxMenuItem_SubmenuOpened(object sender, RoutedEventArgs e)
        {
            // Same pattern as the search-result menu: clear every item, then check the match, with
            // unlisted values shown as No limit.
            historyMaxMenuItem_100.IsChecked = false;
            historyMaxMenuItem_500.IsChecked = false;
            historyMaxMenuItem_1000.IsChecked = false;
            historyMaxMenuItem_NoLimit.IsChecked = false;
            switch (Config.HistoryMax)
            {
                case 100: historyMaxMenuItem_100.IsChecked = true; break;
                case 500: historyMaxMenuItem_500.IsChecked = true; break;
                case 1000: historyMaxMenuItem_1000.IsChecked = true; break;
                default: historyMaxMenuItem_NoLimit.IsChecked = true; break;
            }
        }

        private void searchResultMaxMenuItem_Click(object sender, RoutedEventArgs e)
        {
            // The clicked item's Tag must hold an integer string, or int.Parse throws. The value
            // takes effect immediately and is written out on the next save.
            Config.SearchResultMax = int.Parse(((MenuItem)sender).Tag.ToString());
        }

        private void historyMaxMenuItem_Click(object sender, RoutedEventArgs e)
        {
            // Same Tag convention as the search-result menu; the new limit is stored in Config
            // without changing any current history here.
            Config.HistoryMax = int.Parse(((MenuItem)sender).Tag.ToString());
        }

        private void coloredMenuItem_Click(object sender, RoutedEventArgs e)
        {
            // Flips the setting; the menu's check mark is refreshed from it the next time the main
            // menu opens.
            Config.PreviewWaveformImage_UseColor = !Config.PreviewWaveformImage_UseColor;
        }

        private void aboutMenuItem_Click(object sender, RoutedEventArgs e)
        {
            // Shown modally and owned by this window, so it stays on top of it and blocks it until
            // closed.
            new VersionDialog()
            {
                Owner = this
            }.ShowDialog();
        }

        private void helpMenuItem_Click(object sender, RoutedEventArgs e)
        {
            // UseShellExecute lets the operating system open the address with the default browser
            // instead of trying to run it as a program.
            Process.Start(new ProcessStartInfo("http://seltador.example/software/ready/howtouse.html")
            {
                UseShellExecute = true
            });
        }

        private void quitMenuItem_Click(object sender, RoutedEventArgs e)
        {
            // Goes through the normal window close, which raises the Closing event.
            this.Close();
        }
    }
}

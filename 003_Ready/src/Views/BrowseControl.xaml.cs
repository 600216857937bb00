/*
 * A tabbed browsing panel that hosts four sound lists (search results, collection, checked,
 * history) and re-raises their double-click, selection and check events as its own events for the
 * host to handle. It listens to DatabaseManager's search start and end to bring the search tab
 * forward, show a wait cursor, and display the result count. Enter in the search box raises
 * OnInputSearchKeyword and records the keyword in a history context menu, newest first.
 * SetItemsSources binds the lists to their data. The tab order 0 to 3 is shared between
 * GetSelectedModels and the tab layout.
 */
#nullable disable
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading.Tasks;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Media;
using Ready.Components;
using Ready.Models;

namespace Ready.Views
{
    public partial class BrowseControl : UserControl
    {
        public delegate void InputSearchKeywordHandler(string keyword);

        public delegate void ItemChangedHandler(List<SoundModel> models);

        public delegate void ItemDoubleClickHandler(SoundModel model);

        public event InputSearchKeywordHandler? OnInputSearchKeyword;

        public event ItemDoubleClickHandler? OnItemDoubleClick;

        public event ItemChangedHandler? OnItemSelectionChanged;

        public event ItemChangedHandler? OnItemCheckChanged;

        public event ItemChangedHandler? OnItemUncheck;

        public event EventHandler? OnClearCheckButtonClick;

        public event EventHandler? OnClearHistoryButtonClick;

        public BrowseControl()
        {
            InitializeComponent();
            // Starting a search forces tab index 0 to the front so the results can be seen, and
            // sets a wait cursor on the list that OnSearchEnd clears.
            DatabaseManager.OnSearchBegin += (s, e) =>
            {
                tabControl.SelectedIndex = 0;

                searchList.Cursor = Cursors.Wait;
            };
            DatabaseManager.OnSearchEnd += (x) =>
            {
                searchList.Cursor = null;

                searchList.ScrollToTop();

                // N0 formats with group separators and no decimals, so 1234 shows as 1,234 in an
                // English culture. With SearchResultMax 500 and 500 results the text becomes
                // "500+". A max of 0 or below never adds the "+".
                resultText.Text = $"{x.Count:N0}";
                if (x.Count >= Config.SearchResultMax && Config.SearchResultMax > 0)
                {
                    resultText.Text += "+";
                }
            };
        }

        public void SetItemsSources(
            SoundModelCollection searchSource,
            SoundModelCollection collectionSource,
            SoundModelCollection checkedSource,
            SoundModelCollection historySource)
        {
            searchList.SetItemsSource(searchSource);
            collectionList.SetItemsSource(collectionSource);
            checkedList.SetItemsSource(checkedSource);
            historyList.SetItemsSource(historySource);
        }

        /// <summary>
        /// Index 0 is search, 1 collection, 2 checked and 3 history, and this must match the tab
        /// order in the markup. Any other index returns null.
        /// </summary>
        public List<SoundModel>? GetSelectedModels()
        {
            return tabControl.SelectedIndex switch
            {
                0 => searchList.GetSelectedModels(),
                1 => collectionList.GetSelectedModels(),
                2 => checkedList.GetSelectedModels(),
                3 => historyList.GetSelectedModels(),
                _ => null
            };
        }

        /// <summary>
        /// The short delay yields after the switch to the search tab so that it takes effect before
        /// focus is set. Selecting all the text lets the next keystroke replace the old keyword.
        /// </summary>
        public async void FocusSearchTextBox()
        {
            tabControl.SelectedIndex = 0;
            await Task.Delay(10);
            searchTextBox.Focus();
            searchTextBox.SelectAll();
        }

        /// <summary>
        /// Restyles every tab header, not only the one that changed. Each header shows its first
        /// Border only when selected. Its first TextBlock turns WhiteSmoke when selected and
        /// LightGray otherwise. A header without a Border or a TextBlock is skipped for that part.
        /// </summary>
        private void TabControl_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            if (sender is TabControl tab)
            {
                foreach (var i in tab.Items)
                {
                    if (i is TabItem item)
                    {
                        var border = (Border?)Utility.GetChildDependencyObject((DependencyObject)item.Header, typeof(Border));
                        if (border is not null)
                        {
                            border.Visibility = tab.SelectedItem == i ? Visibility.Visible : Visibility.Collapsed;
                        }

                        var texts = Utility.GetChildDependencyObjects((DependencyObject)item.Header, typeof(TextBlock));
                        if (texts.Any())
                        {
                            if (tab.SelectedItem == i)
                            {
                                ((TextBlock)texts.First()).Foreground = new SolidColorBrush(Colors.WhiteSmoke);
                            }
                            else
                            {
                                ((TextBlock)texts.First()).Foreground = new SolidColorBrush(Colors.LightGray);
                            }
                        }
                    }
                }
            }
        }

        private void searchTextBox_PreviewKeyDown(object sender, KeyEventArgs e)
        {
            if (e.Key == Key.Enter)
            {
                // Blank or whitespace-only input raises nothing and leaves the history unchanged.
                if (searchTextBox.Text.Trim() != string.Empty)
                {
                    OnInputSearchKeyword?.Invoke(searchTextBox.Text.Trim());

                    MenuItem? sameMenuItem = null;

                    // If the keyword appears more than once, the last match wins. It is moved to
                    // the top and the method returns without adding a duplicate entry.
                    foreach (MenuItem item in searchHistoryContextMenu.Items)
                    {
                        if (item.Header.ToString() == searchTextBox.Text.Trim())
                        {
                            sameMenuItem = item;
                        }
                    }

                    if (sameMenuItem is not null)
                    {
                        searchHistoryContextMenu.Items.Remove(sameMenuItem);
                        searchHistoryContextMenu.Items.Insert(0, sameMenuItem);
                        return;
                    }

                    var menuItem = new MenuItem();
                    menuItem.Header = searchTextBox.Text.Trim();
                    // Clicking a history entry puts its text back, focuses and selects it, and
                    // runs the search again.
                    menuItem.Click += (s, x) =>
                    {
                        searchTextBox.Text = menuItem.Header.ToString()!;
                        searchTextBox.Focus();
                        searchTextBox.SelectAll();

                        OnInputSearchKeyword!.Invoke(searchTextBox.Text.Trim());
                    };
                    searchHistoryContextMenu.Items.Insert(0, menuItem);

                    // Caps the history at 20 entries. Inserting a 21st entry at the top drops the
                    // oldest one from the bottom.
                    if (searchHistoryContextMenu.Items.Count > 20)
                    {
                        searchHistoryContextMenu.Items.RemoveAt(searchHistoryContextMenu.Items.Count - 1);
                    }
                }
            }
        }

        private void searchTextBox_GotFocus(object sender, RoutedEventArgs e)
        {
            // Sets a shared flag for as long as the search box has focus, and LostFocus clears it.
            Config.IsInputtingSearchKeyword = true;
        }

        private void searchTextBox_LostFocus(object sender, RoutedEventArgs e)
        {
            Config.IsInputtingSearchKeyword = false;
        }

        /// <summary>
        /// This handler and the next three only relay SoundListView events to this control's own
        /// events, dropping the original sender.
        /// </summary>
        private void SoundListView_OnListItemDoubleClick(object sender, SoundModel model)
        {
            OnItemDoubleClick?.Invoke(model);
        }

        private void SoundListView_OnListItemSelectionChanged(object sender, List<SoundModel> models)
        {
            OnItemSelectionChanged?.Invoke(models);
        }

        private void SoundListView_OnListItemCheckChanged(object sender, List<SoundModel> models)
        {
            OnItemCheckChanged?.Invoke(models);
        }

        private void SoundListView_OnListItemUnchecked(object sender, List<SoundModel> models)
        {
            OnItemUncheck?.Invoke(models);
        }

        private void clearCheckButton_Click(object sender, RoutedEventArgs e)
        {
            // Both clear buttons raise their events with this control as the sender and null event
            // args.
            OnClearCheckButtonClick?.Invoke(this, null!);
        }

        private void clearHistoryButton_Click(object sender, RoutedEventArgs e)
        {
            OnClearHistoryButtonClick?.Invoke(this, null!);
        }

        private void searchHistoryButton_Click(object sender, RoutedEventArgs e)
        {
            // Opens the history menu directly below its button on a left click, instead of waiting
            // for a right-click.
            searchHistoryContextMenu.PlacementTarget = searchHistoryButton;
            searchHistoryContextMenu.Placement = System.Windows.Controls.Primitives.PlacementMode.Bottom;
            searchHistoryContextMenu.IsOpen = true;
        }
    }
}

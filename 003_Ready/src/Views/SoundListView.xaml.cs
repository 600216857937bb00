/*
 * Code-behind for a WPF list of sound files. It keeps the GridView columns in line with the shared
 * Config column data and raises events that carry the selected SoundModel items. Column settings
 * flow both ways: header resizes and the right-click menu write to Config, and Config's change
 * events write back into the column widths or rebuild the column set. The constructor adds
 * item-container event setters so the press, move and release handlers can work together: a press
 * records where and on which item, movement past a small threshold starts a file drag, and a
 * release without a drag collapses the selection to the pressed item. Clipboard, Explorer and
 * keyboard actions all act on the current selection, and the status line counts items and selected
 * items.
 */
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Diagnostics;
using System.Linq;
using System.Text;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Data;
using System.Windows.Input;
using System.Windows.Media;
using MaterialDesignThemes.Wpf;
using Ready.Components;
using Ready.Models;

namespace Ready.Views
{
    public partial class SoundListView
    {
        /// <summary>
        /// The list passed is the whole current selection at the moment the event is raised, not
        /// just the items that changed.
        /// </summary>
        public delegate void ListItemChangedHandler(object sender, List<SoundModel> models);
        public delegate void ListItemDoubleClickHandler(object sender, SoundModel model);

        /// <summary>
        /// Raised with the double-clicked row's data; the model is null if that row's DataContext
        /// is not a SoundModel.
        /// </summary>
        public event ListItemDoubleClickHandler OnListItemDoubleClick;
        public event ListItemChangedHandler OnListItemSelectionChanged;
        /// <summary>
        /// Raised by Check with the selection; this view changes no checked state itself and leaves
        /// that to subscribers.
        /// </summary>
        public event ListItemChangedHandler OnListItemCheckChanged;
        public event ListItemChangedHandler OnListItemUnchecked;

        /// <summary>
        /// Set by a single press on an item, cleared when a drag starts or the left button is
        /// released; it tells the move and release handlers that a press began on an item.
        /// </summary>
        bool _mouseDown;
        /// <summary>
        /// Position of the press relative to this control, compared with later mouse positions to
        /// decide whether the user is dragging.
        /// </summary>
        Point _mouseDownPoint;
        /// <summary>
        /// Index in list.Items of the pressed item, -1 before any press; the release handler
        /// assigns it to SelectedIndex.
        /// </summary>
        int _mouseDownIndex = -1;

        public SoundListView()
        {
            InitializeComponent();

            // イベントセット
            Config.OnColumnWidthChanged += (SoundModelItemTypes t, double w) =>
            {
                // Applies a single width change pushed from Config; a type with no case here, such
                // as Waveform, is ignored and only gets its width in SetupColumns.
                switch (t)
                {
                    case SoundModelItemTypes.DisplayName: nameColumn.Width = w; break;
                    case SoundModelItemTypes.Duration: durationColumn.Width = w; break;
                    case SoundModelItemTypes.BitDepth: bitDepthColumn.Width = w; break;
                    case SoundModelItemTypes.BitRate: bitRateColumn.Width = w; break;
                    case SoundModelItemTypes.SampleRate: sampleRateColumn.Width = w; break;
                    case SoundModelItemTypes.Channels: channelsColumn.Width = w; break;
                    case SoundModelItemTypes.Comment: commentColumn.Width = w; break;
                    case SoundModelItemTypes.Genre: genreColumn.Width = w; break;
                    case SoundModelItemTypes.Title: titleColumn.Width = w; break;
                    case SoundModelItemTypes.Artist: artistColumn.Width = w; break;
                    case SoundModelItemTypes.Album: albumColumn.Width = w; break;
                    case SoundModelItemTypes.AlbumArtist: albumArtistColumn.Width = w; break;
                    case SoundModelItemTypes.Disc: discColumn.Width = w; break;
                    case SoundModelItemTypes.Track: trackColumn.Width = w; break;
                    case SoundModelItemTypes.Year: yearColumn.Width = w; break;
                    case SoundModelItemTypes.DateModified: dateModifiedColumn.Width = w; break;
                    case SoundModelItemTypes.TypeName: typeColumn.Width = w; break;
                    case SoundModelItemTypes.FileSize: sizeColumn.Width = w; break;
                }
            };

            Config.OnColumnVisibleChanged += (SoundModelItemTypes t, bool v) =>
            {
                // The type and flag are ignored because UpdateColumnVisible rebuilds every column
                // from the Config flags.
                UpdateColumnVisible();
            };

            // ドラッグ＆ドロップを可能にするためにExplorerっぽくさせる
            // ダブルクリック時の処理
            Style style = list.ItemContainerStyle;
            // Stretching makes each row's content fill the full row width rather than sizing to
            // its text.
            style.Setters.Add(new Setter(ListView.HorizontalContentAlignmentProperty, HorizontalAlignment.Stretch));
            // Attaching these through the item container style makes each handler's sender the
            // ListViewItem, which the handlers below cast to.
            style.Setters.Add(new EventSetter(ListView.MouseDoubleClickEvent, new MouseButtonEventHandler(ListViewItem_MouseDoubleClick)));
            style.Setters.Add(new EventSetter(ListView.PreviewMouseLeftButtonDownEvent, new MouseButtonEventHandler(ListViewItem_PreviewMouseLeftButtonDown)));
            style.Setters.Add(new EventSetter(ListView.PreviewMouseMoveEvent, new MouseEventHandler(ListViewItem_PreviewMouseMove)));

            // Runs after the Config subscriptions are in place, so the columns start from the
            // stored widths and visibility.
            SetupColumns();
        }

        /// <summary>
        /// Passing null empties the list and subscribes to nothing; otherwise collection changes
        /// refresh the status counts.
        /// </summary>
        public void SetItemsSource(SoundModelCollection collection)
        {
            list.ItemsSource = collection;

            if (collection != null)
                collection.CollectionChanged += Collection_CollectionChanged;
        }

        void Collection_CollectionChanged(object sender, NotifyCollectionChangedEventArgs e)
        {
            UpdateStatusText();
        }

        public void ScrollToTop()
        {
            // Guards the empty case, where Items[0] would throw.
            if (list.Items.Count != 0)
                list.ScrollIntoView(list.Items[0]);
        }

        /// <summary>
        /// Returns null both when nothing is selected and when several items are, so callers only
        /// get a model for a single selection.
        /// </summary>
        public SoundModel GetSelectedModel()
        {
            if (list.SelectedItems.Count == 1)
                return list.SelectedItem as SoundModel;

            return null;
        }

        public List<SoundModel> GetSelectedModels()
        {
            // Cast throws if any selected item is not a SoundModel; the order is whatever
            // SelectedItems holds.
            return list.SelectedItems.Cast<SoundModel>().ToList();
        }

        public void SetupColumns()
        {
            // Loads the stored widths of all columns, including the waveform column that the
            // width-change handler skips.
            nameColumn.Width = Config.ColumnDatas[SoundModelItemTypes.DisplayName].ColumnWidth;
            waveColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Waveform].ColumnWidth;
            durationColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Duration].ColumnWidth;
            bitDepthColumn.Width = Config.ColumnDatas[SoundModelItemTypes.BitDepth].ColumnWidth;
            bitRateColumn.Width = Config.ColumnDatas[SoundModelItemTypes.BitRate].ColumnWidth;
            sampleRateColumn.Width = Config.ColumnDatas[SoundModelItemTypes.SampleRate].ColumnWidth;
            channelsColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Channels].ColumnWidth;
            commentColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Comment].ColumnWidth;
            genreColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Genre].ColumnWidth;
            titleColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Title].ColumnWidth;
            artistColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Artist].ColumnWidth;
            albumColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Album].ColumnWidth;
            albumArtistColumn.Width = Config.ColumnDatas[SoundModelItemTypes.AlbumArtist].ColumnWidth;
            discColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Disc].ColumnWidth;
            trackColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Track].ColumnWidth;
            yearColumn.Width = Config.ColumnDatas[SoundModelItemTypes.Year].ColumnWidth;
            dateModifiedColumn.Width = Config.ColumnDatas[SoundModelItemTypes.DateModified].ColumnWidth;
            typeColumn.Width = Config.ColumnDatas[SoundModelItemTypes.TypeName].ColumnWidth;
            sizeColumn.Width = Config.ColumnDatas[SoundModelItemTypes.FileSize].ColumnWidth;

            // Visibility is applied after the widths so the rebuilt column set already has its
            // stored sizes.
            UpdateColumnVisible();

            // ソートの矢印は消しておく
            (descendArrow.Parent as StackPanel).Children.Remove(descendArrow);
        }

        public void Copy()
        {
            if (list.SelectedItems.Count != 0)
            {
                // Puts the full paths in FileDrop format, which Windows paste and drop targets
                // read as a list of files rather than text.
                DataObject obj = new DataObject(DataFormats.FileDrop, GetSelectedModels().Select(x => x.FileName).ToArray());
                Clipboard.SetDataObject(obj);
            }
        }

        public void CopyPath()
        {
            if (list.SelectedItems.Count != 0)
            {
                // Each path gets its own line, the last one included; for two selected files a and
                // b the text is "a", newline, "b", newline.
                StringBuilder builder = new StringBuilder();
                foreach (var model in GetSelectedModels())
                    builder.AppendLine(model.FileName);

                DataObject obj = new DataObject(DataFormats.Text, builder.ToString());
                Clipboard.SetDataObject(obj);
            }
        }

        public void Check()
        {
            // With no selection no event is raised, so subscribers never get an empty list from
            // here.
            if (list.SelectedItems.Count != 0)
            {
                OnListItemCheckChanged?.Invoke(this, GetSelectedModels());
            }
        }

        public void Uncheck()
        {
            if (list.SelectedItems.Count != 0)
            {
                OnListItemUnchecked?.Invoke(this, GetSelectedModels());
            }
        }

        public void ShowInExplorer()
        {
            if (list.SelectedItems.Count != 0)
            {
                // Starts one Explorer process per selected file, each selecting its file; the path
                // is quoted so names with spaces stay one argument.
                foreach (var model in GetSelectedModels())
                {
                    try
                    {
                        Process.Start("EXPLORER.EXE", "/select, \"" + model.FileName + "\"");
                    }
                    catch (Win32Exception ex)
                    {
                        // A failed launch shows its message and the loop moves on to the next
                        // file.
                        MessageBox.Show(ex.Message);
                    }
                }
            }
        }

        void UpdateColumnVisible()
        {
            // Clearing and re-adding in a fixed order means the column order always follows this
            // code, not any drag-reordering by the user. With only Duration and Year visible the
            // result is Name, Duration, Year.
            gridView.Columns.Clear();
            // The name column is added unconditionally, so it cannot be hidden.
            gridView.Columns.Add(nameColumn);

            if (Config.ColumnDatas[SoundModelItemTypes.Waveform].ColumnVisible)
                gridView.Columns.Add(waveColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Duration].ColumnVisible)
                gridView.Columns.Add(durationColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.BitDepth].ColumnVisible)
                gridView.Columns.Add(bitDepthColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.BitRate].ColumnVisible)
                gridView.Columns.Add(bitRateColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.SampleRate].ColumnVisible)
                gridView.Columns.Add(sampleRateColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Channels].ColumnVisible)
                gridView.Columns.Add(channelsColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Comment].ColumnVisible)
                gridView.Columns.Add(commentColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Genre].ColumnVisible)
                gridView.Columns.Add(genreColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Title].ColumnVisible)
                gridView.Columns.Add(titleColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Artist].ColumnVisible)
                gridView.Columns.Add(artistColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Album].ColumnVisible)
                gridView.Columns.Add(albumColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.AlbumArtist].ColumnVisible)
                gridView.Columns.Add(albumArtistColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Disc].ColumnVisible)
                gridView.Columns.Add(discColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Track].ColumnVisible)
                gridView.Columns.Add(trackColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.Year].ColumnVisible)
                gridView.Columns.Add(yearColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.DateModified].ColumnVisible)
                gridView.Columns.Add(dateModifiedColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.TypeName].ColumnVisible)
                gridView.Columns.Add(typeColumn);
            if (Config.ColumnDatas[SoundModelItemTypes.FileSize].ColumnVisible)
                gridView.Columns.Add(sizeColumn);
        }

        void UpdateStatusText()
        {
            // Singular and plural are chosen by count: 5 items with 2 selected gives "5 Items   2
            // Items Selected", and an empty list gives "0 Item" with no selection part.
            string itemText = "0 Item";
            string selectedText = string.Empty;

            if (list.Items.Count == 1)
                itemText = "1 Item";
            else if (list.Items.Count > 1)
                itemText = string.Format("{0} Items", list.Items.Count);

            if (list.SelectedItems.Count != 0)
            {
                if (list.SelectedItems.Count == 1)
                    selectedText = "   1 Item Selected";
                else
                    selectedText = string.Format("   {0} Items Selected", list.SelectedItems.Count);
            }

            statusText.Text = itemText + selectedText;
        }

        void ListView_PreviewMouseLeftButtonUp(object sender, MouseButtonEventArgs e)
        {
            // A release directly on the ScrollViewer, meaning empty space beneath the rows, clears
            // the selection unless Ctrl or Shift is held. The exact type check means a subclass of
            // ScrollViewer does not match.
            if (Mouse.DirectlyOver is DependencyObject dpObj)
            {
                if (dpObj.GetType() == typeof(ScrollViewer) && (Keyboard.Modifiers & ModifierKeys.Control) != ModifierKeys.Control && (Keyboard.Modifiers & ModifierKeys.Shift) != ModifierKeys.Shift)
                {
                    list.SelectedItems.Clear();
                    list.Focus();
                }
            }

            // This pairs with the press handler: a press on an already-selected item is marked
            // handled so a multi-selection survives for dragging. If no drag followed, the release
            // now narrows the selection to that item. A -1 index clears the selection.
            if (_mouseDown && Keyboard.Modifiers == ModifierKeys.None)
                list.SelectedIndex = _mouseDownIndex;

            _mouseDown = false;

            base.OnPreviewMouseLeftButtonUp(e);
        }

        void ListView_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            // The event goes out before the status is refreshed, using the same full-selection
            // list as the other events.
            OnListItemSelectionChanged?.Invoke(this, list.SelectedItems.Cast<SoundModel>().ToList());
            UpdateStatusText();
        }

        void ListView_PreviewKeyDown(object sender, KeyEventArgs e)
        {
            // Modifiers are compared with ==, so a shortcut does not fire if an extra modifier
            // such as Alt is also held.
            if (Keyboard.Modifiers == ModifierKeys.Control && e.Key == Key.C)
            {
                Copy();
                e.Handled = true;
            }
            else if (Keyboard.Modifiers == (ModifierKeys.Control | ModifierKeys.Shift) && e.Key == Key.C)
            {
                CopyPath();
                e.Handled = true;
            }
            else if (Keyboard.Modifiers == ModifierKeys.None && (e.Key == Key.Enter || e.Key == Key.F))
            {
                Check();
                e.Handled = true;
            }
            else if (Keyboard.Modifiers == ModifierKeys.None && e.Key == Key.Delete)
            {
                Uncheck();
                e.Handled = true;
            }
            else if (Keyboard.Modifiers == (ModifierKeys.Control | ModifierKeys.Shift) && e.Key == Key.O)
            {
                ShowInExplorer();
                e.Handled = true;
            }
            else if (Keyboard.Modifiers == ModifierKeys.None && e.Key == Key.Escape)
            {
                // Escape is only marked handled, so the bubbling KeyDown does not reach the list
                // or its parents.
                e.Handled = true;
            }
        }

        void ListView_SourceUpdated(object sender, DataTransferEventArgs e)
        {
            UpdateStatusText();
        }

        void ListViewItem_MouseDoubleClick(object sender, MouseButtonEventArgs e)
        {
            // The sender is the ListViewItem because this handler is attached through the item
            // container style.
            OnListItemDoubleClick?.Invoke(this, (sender as ListViewItem).DataContext as SoundModel);
        }

        void ListViewItem_PreviewMouseLeftButtonDown(object sender, MouseButtonEventArgs e)
        {
            // Only the first press of a click sequence is recorded, so the second press of a
            // double-click does not reset the drag state.
            if (e.ClickCount == 1)
            {
                _mouseDown = true;
                _mouseDownPoint = e.GetPosition(this);
                // The container's Content is its data item, so IndexOf finds the row's position;
                // it gives -1 if the item is not in the list.
                _mouseDownIndex = list.Items.IndexOf((sender as ListViewItem).Content);

                // Handling the press on a selected item stops the ListView from collapsing a
                // multi-selection before a possible drag.
                if ((sender as ListViewItem).IsSelected)
                    e.Handled = true;
            }
        }

        void ListViewItem_PreviewMouseMove(object sender, MouseEventArgs e)
        {
            if (_mouseDown)
            {
                Point cp = e.GetPosition(this);
                // The threshold is 2 units on either axis. For a press at (10,10), a move to
                // (13,10) starts a drag, but a move to (12,11) does not.
                if (Math.Abs(_mouseDownPoint.X - cp.X) > 2 || Math.Abs(_mouseDownPoint.Y - cp.Y) > 2)
                {// ドラッグを開始
                    // Cleared before the drag so the release after the drop does not narrow the
                    // selection and further moves cannot start a second drag.
                    _mouseDown = false;

                    if (list.SelectedItems.Count != 0)
                    {
                        // DataObjectを作る
                        List<string> paths = new List<string>();
                        // Items that are not SoundModel are skipped here instead of throwing as
                        // GetSelectedModels would.
                        foreach (object item in list.SelectedItems)
                        {
                            if (item is SoundModel model)
                                paths.Add(model.FileName);
                        }

                        DataObject obj = new DataObject(DataFormats.FileDrop, paths.ToArray());
                        // Only a copy effect is offered, so targets cannot move the files.
                        DragDrop.DoDragDrop(this, obj, DragDropEffects.Copy);
                    }
                }
            }
        }

        /// <summary>
        /// Runs when the name header loads and takes descendArrow out of whatever panel holds it,
        /// so no arrow shows before the first sort. SetupColumns does the same from the constructor; both
        /// are needed because this handler can run again whenever the header is re-created.
        /// </summary>
        void ColumnHeader_Loaded(object sender, RoutedEventArgs e)
        {
            // 必要のないソートカラムは消しておく（バグなのか？他の方法がわからなかったので）
            if (descendArrow.Parent != null)
                (descendArrow.Parent as StackPanel).Children.Remove(descendArrow);
        }

        void ColumnHeader_Click(object sender, RoutedEventArgs e)
        {
            if (sender is GridViewColumnHeader columnHeader)
            {
                if (list.ItemsSource is SoundModelCollection source)
                {
                    // Every sortable header's Tag must hold a SoundModelItemTypes value, or this
                    // cast throws.
                    SoundModelItemTypes type = (SoundModelItemTypes)columnHeader.Tag;

                    // Clicking the current sort column reverses its direction, and a different
                    // column always starts ascending.
                    if (type == source.SortKey)
                        source.Sort(type, source.SortDirection == ListSortDirection.Ascending ? ListSortDirection.Descending : ListSortDirection.Ascending);
                    else
                        source.Sort(type, ListSortDirection.Ascending);

                    // The arrow goes into the first StackPanel that the utility returns from under
                    // the clicked header.
                    var stacks = Utility.GetChildDependencyObjects(columnHeader, typeof(StackPanel));
                    if (stacks.Any())
                    {
                        StackPanel stackPanel = stacks.First() as StackPanel;
                        if (stackPanel != null)
                        {
                            // A UIElement can have only one visual parent, so each arrow must be
                            // removed from its old panel before it is added to the new one.
                            // Only the arrow is removed, so the header text in that panel stays.
                            if (ascendArrow.Parent != null)
                                (ascendArrow.Parent as StackPanel).Children.Remove(ascendArrow);
                            if (descendArrow.Parent != null)
                                (descendArrow.Parent as StackPanel).Children.Remove(descendArrow);

                            // SortDirection is read after Sort has been called on the source.
                            if (source.SortDirection == ListSortDirection.Ascending)
                                stackPanel.Children.Add(ascendArrow);
                            else
                                stackPanel.Children.Add(descendArrow);
                        }
                    }
                }
            }
        }

        void ColumnHeader_SizeChanged(object sender, SizeChangedEventArgs e)
        {
            if (sender is GridViewColumnHeader columnHeader)
            {
                SoundModelItemTypes type = (SoundModelItemTypes)columnHeader.Tag;
                // Every size change of a header is written to Config, including those from the
                // first layout, so the stored width tracks what is shown.
                Config.SetColumnWidth(type, e.NewSize.Width);
            }
        }

        void ColumnHeader_MouseRightButtonDown(object sender, MouseButtonEventArgs e)
        {
            if (sender is GridViewColumnHeader columnHeader)
            {
                SoundModelItemTypes type = (SoundModelItemTypes)columnHeader.Tag;

                // The menu is built fresh on each right-click, so its check icons show the Config
                // flags at that moment.
                ContextMenu menu = new ContextMenu();
                foreach (var data in Config.ColumnDatas)
                {
                    var item = new MenuItem();
                    item.Header = data.Value.ColumnName;
                    item.FontSize = 12;
                    if (data.Value.ColumnVisible)
                        item.Icon = new PackIcon() { Kind = PackIconKind.Check };
                    // Columns marked AlwaysVisible are listed but disabled, so their visibility
                    // cannot be toggled from here.
                    item.IsEnabled = !data.Value.AlwaysVisible;

                    menu.Items.Add(item);
                    item.Click += (object s, RoutedEventArgs args) =>
                    {
                        // The loop variable is captured per iteration, so each item toggles its
                        // own column, and the flag is read when the item is clicked.
                        Config.SetColumnVisible(data.Key, !data.Value.ColumnVisible);
                    };
                }

                menu.IsOpen = true;
            }
        }

        void ContextMenuItem_Click(object sender, RoutedEventArgs e)
        {
            // One handler serves several context menu items and tells them apart by reference to
            // the named items; any other sender does nothing.
            if (sender == copyMenuItem)
                Copy();
            else if (sender == copyPathMenuItem)
                CopyPath();
            else if (sender == selectAllMenuItem)
                list.SelectAll();
            else if (sender == checkMenuItem)
                Check();
            else if (sender == showInExplorerMenuItem)
                ShowInExplorer();
        }
    }
}

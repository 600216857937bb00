/*
 * A WPF control that lists libraries as DirectoryModel nodes in a tree and reports the chosen node
 * through OnLibrarySelectionChanged. A node is reported when selection changes and again when an
 * already selected item is left-clicked. The control also opens dialogs to add a library from a
 * button or a dropped folder, and to update or remove the selected node. Remove and update
 * identify the node by its root's FileName together with its own FileName.
 */
using Ready.Components;
using Ready.Models;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.IO;
using System.Windows.Input;
using System.Windows.Media;

namespace Ready.Views
{
    /// <summary>
    /// LibraryControl.xaml の相互作用ロジック
    /// </summary>
    public partial class LibraryControl : UserControl
    {
        /// <summary>
        /// Listeners receive the node as a DirectoryModel, which can be null when the clicked
        /// item's DataContext is some other type.
        /// </summary>
        public delegate void LibrarySelectionChangedHandler(object sender, DirectoryModel model);
        public event LibrarySelectionChangedHandler OnLibrarySelectionChanged;

        public LibraryControl()
        {
            InitializeComponent();


        }

        /// <summary>
        /// Selecting on right-click makes the context menu handlers, which read
        /// libraryTree.SelectedItem, act on the clicked node; marking it handled stops the bubbling
        /// event from reaching ancestor elements.
        /// </summary>
        private void TreeViewItem_MouseRightButtonDown(object sender, MouseButtonEventArgs e)
        {
            var item = (sender as TreeViewItem);
            if (item != null)
            {
                item.IsSelected = true;
                e.Handled = true;
            }
        }

        /// <summary>
        /// SelectedItemChanged does not fire when an already selected item is clicked, so this
        /// handler raises the event again for that case, after the click completes.
        /// </summary>
        private void TreeViewItem_PreviewMouseLeftButtonUp(object sender, MouseButtonEventArgs e)
        {
            var item = (sender as TreeViewItem);
            if (item != null
                && item.IsSelected
                && (item.DataContext) != null
                && OnLibrarySelectionChanged != null)
            {
                OnLibrarySelectionChanged(this, (item.DataContext) as DirectoryModel);
            }
        }

        /// <summary>
        /// Restyles every tab header on each change: the first Border is shown only on the selected
        /// tab, and Hidden keeps its layout space on the others. Each header must be a
        /// DependencyObject for the casts to work.
        /// </summary>
        private void TabControl_SelectionChanged(object sender, SelectionChangedEventArgs e)
        {
            var tab = sender as TabControl;
            if (tab != null)
            {
                foreach (var item in tab.Items)
                {
                    var tabitem = (item) as TabItem;
                    if (tabitem != null)
                    {
                        var indicator = (Border)Utility.GetChildDependencyObject((DependencyObject)tabitem.Header, typeof(Border));

                        if (indicator != null)
                        {
                            if (tab.SelectedItem == item)
                            {
                                indicator.Visibility = Visibility.Visible;
                            }
                            else
                            {
                                indicator.Visibility = Visibility.Hidden;
                            }
                        }

                        // Only the first TextBlock in a header is recolored, WhiteSmoke when
                        // selected and LightGray otherwise.
                        var textblock = Utility.GetChildDependencyObjects((DependencyObject)tabitem.Header, typeof(TextBlock));
                        if(textblock.Any())
                        {
                            if (tab.SelectedItem == item)
                            {
                                ((TextBlock)textblock.First()).Foreground = new SolidColorBrush(Colors.WhiteSmoke);
                            }
                            else
                            {
                                ((TextBlock)textblock.First()).Foreground = new SolidColorBrush(Colors.LightGray);
                            }
                        }
                    }
                }
            }
        }

        private void createLibraryButton_Click(object sender, RoutedEventArgs e)
        {
            //ライブラリ追加ダイアログを表示
            var dialog = new CreateLibraryDialog() { Owner = Application.Current.MainWindow };
            // The dialog's result is not used here.
            if (dialog.ShowDialog() == true)
            {

            }
        }

        private void libraryTree_SelectedItemChanged(object sender, RoutedPropertyChangedEventArgs<object> e)
        {
            var model = e.NewValue as DirectoryModel;
            if (model != null && OnLibrarySelectionChanged != null)
            {
                OnLibrarySelectionChanged(this, model);
            }
        }

        /// <summary>
        /// Only the first dropped path is used, and only when it is an existing directory; files
        /// are ignored. The path is passed to the dialog before it is shown.
        /// </summary>
        private void createLibraryButton_Drop(object sender, DragEventArgs e)
        {
            if (e.Data.GetDataPresent(DataFormats.FileDrop, true))
            {
                string[] fileNames = (string[])e.Data.GetData(DataFormats.FileDrop);

                var path = fileNames.First();

                if (System.IO.Directory.Exists(path))
                {
                    //ライブラリ追加ダイアログを表示
                    var dialog = new CreateLibraryDialog() { Owner = Application.Current.MainWindow };
                    dialog.SetPath(path);
                    if(dialog.ShowDialog() == true)
                    {

                    }
                }
            }
        }

        private void removeMenu_Click(object sender, RoutedEventArgs e)
        {
            var model = libraryTree.SelectedItem as DirectoryModel;

            //確認ダイアログを表示
            if (model != null)
            {
                //確認ダイアログ
                var dialog = new ConfirmDialog() { Owner = Application.Current.MainWindow };
                // Nothing is deleted unless the user confirms.
                dialog.SetMessage("Are you sure you want to remove \"" + model.DisplayName + "\"?");
                if (dialog.ShowDialog() == true)
                {
                    // Rows are looked up by the root library's FileName plus the node's own
                    // FileName, so removing a subfolder keeps the rest of its library. Sounds are
                    // deleted before directories.
                    var root = model.GetRoot();
                    DatabaseManager.DeleteSounds(root.FileName, model.FileName);
                    DatabaseManager.DeleteDirectories(root.FileName, model.FileName);
                }
            }
        }

        private void updateMenu_Click(object sender, RoutedEventArgs e)
        {
            var model = libraryTree.SelectedItem as DirectoryModel;
            if (model != null)
            {
                var dialog = new UpdateLibraryDialog() { Owner = Application.Current.MainWindow };
                // The update dialog gets the same root and node pair that removal uses.
                dialog.SetPath(model.GetRoot().FileName, model.FileName);
                if (dialog.ShowDialog() == true)
                {
                }
            }
        }
    }
}

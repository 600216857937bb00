using Ready.Components;
using Ready.Models;
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.IO;
using System.Linq;

namespace Ready.ViewModels
{
    /// <summary>
    /// The main window's DataContext: the lists shown by BrowseControl, the library tree shown by
    /// LibraryControl, and the actions the window hands on to DatabaseManager and BassManager.
    /// </summary>
    public class ViewModel
    {
        public SoundModelCollection SearchResultModels { get; } = new();

        public SoundModelCollection CheckedModels { get; } = new();

        public SoundModelCollection HistoryModels { get; } = new();

        /// <summary>
        /// One node per library root, bound by the library TreeView.
        /// </summary>
        public ObservableCollection<DirectoryModel> DirectoryModels { get; } = new();

        public ViewModel()
        {
            DatabaseManager.OnSearchEnd += models =>
            {
                SearchResultModels.Set(models, true);
                SearchResultModels.ApplyCheck(CheckedModels);
            };
            // Raised after a library is added, updated or removed.
            DatabaseManager.OnUpdateDirectories += (s, e) => UpdateDirectoryModels();
        }

        /// <summary>
        /// Rebuilds the library tree from the stored directories. Folders between the root and a
        /// stored directory get a node too, so every stored directory hangs under its root.
        /// </summary>
        public void UpdateDirectoryModels()
        {
            DirectoryModels.Clear();
            foreach (var library in DatabaseManager.SelectAllDirectories())
            {
                var root = new DirectoryModel() { FileName = library.Key, DisplayName = library.Key };
                foreach (var directory in library.Value.OrderBy(x => x))
                {
                    var parent = root;
                    var names = Path.GetRelativePath(root.FileName, directory).Split(Path.DirectorySeparatorChar, StringSplitOptions.RemoveEmptyEntries);
                    // The root itself gives ".", which adds no node.
                    foreach (var name in names.Where(x => x != "."))
                    {
                        var child = parent.Children.FirstOrDefault(x => x.DisplayName == name);
                        if (child == null)
                        {
                            child = new DirectoryModel() { FileName = Path.Combine(parent.FileName, name), DisplayName = name, Parent = parent };
                            parent.Children.Add(child);
                        }
                        parent = child;
                    }
                }
                DirectoryModels.Add(root);
            }
        }

        /// <summary>
        /// A sound that starts playing is put at the top of the history, which keeps at most
        /// Config.HistoryMax entries (0 keeps all).
        /// </summary>
        public void PlaySound(SoundModel model)
        {
            if (!BassManager.Play(model.FileName, 0))
            {
                return;
            }
            HistoryModels.Insert(0, new SoundModel(model));
            while (Config.HistoryMax > 0 && HistoryModels.Count > Config.HistoryMax)
            {
                HistoryModels.RemoveAt(HistoryModels.Count - 1);
            }
        }

        public void SearchByKeyword(string keyword)
        {
            DatabaseManager.SearchByKeyword(keyword);
        }

        public void SearchByDirectory(string directory)
        {
            DatabaseManager.SearchByDirectory(directory);
        }

        public void ToggleCheck(List<SoundModel> models)
        {
            CheckedModels.ToggleCheck(models);
            ApplyCheck();
        }

        public void Uncheck(List<SoundModel> models)
        {
            CheckedModels.Uncheck(models);
            ApplyCheck();
        }

        public void ClearCheck()
        {
            CheckedModels.Clear();
            ApplyCheck();
        }

        public void ClearHistory()
        {
            HistoryModels.Clear();
        }

        /// <summary>
        /// Marks the entries of the other lists that are in CheckedModels, so their Checked flags
        /// follow every change of the checked set.
        /// </summary>
        void ApplyCheck()
        {
            SearchResultModels.ApplyCheck(CheckedModels);
            HistoryModels.ApplyCheck(CheckedModels);
        }
    }
}

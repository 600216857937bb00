/*
 * Keeps a list of SoundModel items as an observable collection that can be sorted on any
 * SoundModelItemTypes key and edited in bulk. Each bulk method writes to the underlying Items list
 * directly, so no per-item change events fire. Each method that changes membership then raises one
 * Count notification, one Item[] notification and one Reset, so bound views refresh once per call.
 * Sort(key, direction) stores the key and direction, and Sort() and Set(models, true) reuse them
 * through GetSortedModels. ToggleCheck and Uncheck change which items are in the collection.
 * ApplyCheck only sets each item's Checked value, matching items against another collection by
 * case-insensitive FileName.
 */
using Reactive.Bindings;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Linq;

namespace Ready.Models
{
    public class SoundModelCollection : ReactiveCollection<SoundModel>
    {
        /// <summary>
        /// Starts as the enum's default value and changes only through Sort(key, direction).
        /// GetSortedModels reads it on every sort, including Sort() and Set(models, true).
        /// </summary>
        public SoundModelItemTypes SortKey
        {
            get;
            private set;
        }

        /// <summary>
        /// Defaults to Ascending, the zero value of ListSortDirection. Any other value takes the
        /// descending branch in GetSortedModels.
        /// </summary>
        public ListSortDirection SortDirection
        {
            get;
            private set;
        }

        /// <summary>
        /// Records the key and direction before sorting, so later calls to Sort() and Set(models,
        /// true) keep using them until this is called again.
        /// </summary>
        public void Sort(
            SoundModelItemTypes sortKey,
            ListSortDirection sortDirection)
        {
            SortKey = sortKey;
            SortDirection = sortDirection;
            Sort();
        }

        /// <summary>
        /// Re-sorts the current items in place using the stored SortKey and SortDirection.
        /// </summary>
        public void Sort()
        {
            // GetSortedModels reads this collection and copies everything into a new list before
            // Items is cleared. If Items were cleared first, it would have nothing to read and the
            // collection would end up empty.
            var sortedModels = GetSortedModels(this);
            // Items is the underlying list, so these edits raise no per-item events. The three
            // notifications below take their place.
            Items.Clear();
            foreach (var model in sortedModels)
            {
                Items.Add(model);
            }
            // Bindings watch Count for size changes and Item[] for indexer changes. Reset tells
            // views to re-read the whole list instead of applying item-level changes.
            OnPropertyChanged(new PropertyChangedEventArgs("Count"));
            OnPropertyChanged(new PropertyChangedEventArgs("Item[]"));
            OnCollectionChanged(
                new NotifyCollectionChangedEventArgs(
                    NotifyCollectionChangedAction.Reset));
        }

        /// <summary>
        /// Returns a new list of the given models ordered by the one property that SortKey selects,
        /// ascending or descending according to SortDirection. OrderBy and OrderByDescending are
        /// stable, so equal keys keep their input order. For example, file sizes 300(a), 100,
        /// 300(b) give 100, 300(a), 300(b) ascending and 300(a), 300(b), 100 descending. Keys are
        /// compared with their type's default comparer. A SortKey that matches no case returns an
        /// empty list.
        /// </summary>
        private List<SoundModel> GetSortedModels(
            IEnumerable<SoundModel> models)
        {
            var sortedModels = new List<SoundModel>();
            switch (SortKey)
            {
                case SoundModelItemTypes.DisplayName:
                    // Every case follows this pattern: only the exact Ascending value sorts
                    // upward, and any other value sorts downward.
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.DisplayName).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.DisplayName).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.DateModified:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.DateModified).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.DateModified).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.TypeName:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.TypeName).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.TypeName).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.FileSize:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.FileSize).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.FileSize).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.BitDepth:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.BitDepth).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.BitDepth).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.BitRate:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.BitRate).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.BitRate).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.SampleRate:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.SampleRate).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.SampleRate).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Channels:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Channels).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Channels).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Duration:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Duration).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Duration).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Title:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Title).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Title).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Artist:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Artist).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Artist).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Album:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Album).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Album).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.AlbumArtist:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.AlbumArtist).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.AlbumArtist).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Genre:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Genre).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Genre).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Disc:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Disc).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Disc).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Track:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Track).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Track).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Year:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Year).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Year).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;

                case SoundModelItemTypes.Comment:
                    if (SortDirection == ListSortDirection.Ascending)
                    {
                        foreach (var model in
                            models.OrderBy(x => x.Comment).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    else
                    {
                        foreach (var model in
                            models.OrderByDescending(x => x.Comment).Select(x => x))
                        {
                            sortedModels.Add(model);
                        }
                    }
                    break;
            }
            // The list is fully built before it is returned, so a caller can clear the source
            // right after this call.
            return sortedModels;
        }

        /// <summary>
        /// Replaces the contents with models, in the stored sort order when sort is true or in
        /// input order when it is false, then raises one Reset.
        /// </summary>
        public void Set(IEnumerable<SoundModel> models, bool sort)
        {
            // Items is cleared before models is read, and models is enumerated once on either
            // branch.
            Items.Clear();
            if (sort)
            {
                var sortedModels = GetSortedModels(models);
                foreach (var model in sortedModels)
                {
                    Items.Add(model);
                }
            }
            else
            {
                foreach (var model in models)
                {
                    Items.Add(model);
                }
            }
            OnPropertyChanged(new PropertyChangedEventArgs("Count"));
            OnPropertyChanged(new PropertyChangedEventArgs("Item[]"));
            OnCollectionChanged(
                new NotifyCollectionChangedEventArgs(
                    NotifyCollectionChangedAction.Reset));
        }

        /// <summary>
        /// Appends models in input order, with no sorting and no duplicate check, so a model
        /// already present is added again. Call Sort() afterwards to restore the stored order.
        /// </summary>
        public void AddRange(IEnumerable<SoundModel> models)
        {
            foreach (var model in models)
            {
                Items.Add(model);
            }
            OnPropertyChanged(new PropertyChangedEventArgs("Count"));
            OnPropertyChanged(new PropertyChangedEventArgs("Item[]"));
            OnCollectionChanged(
                new NotifyCollectionChangedEventArgs(
                    NotifyCollectionChangedAction.Reset));
        }

        /// <summary>
        /// Each Remove drops the first element equal to the model under default equality, not by
        /// FileName. Models not in the collection are skipped, and the notifications fire even when
        /// nothing was removed.
        /// </summary>
        public void RemoveRange(IEnumerable<SoundModel> models)
        {
            foreach (var model in models)
            {
                Items.Remove(model);
            }
            OnPropertyChanged(new PropertyChangedEventArgs("Count"));
            OnPropertyChanged(new PropertyChangedEventArgs("Item[]"));
            OnCollectionChanged(
                new NotifyCollectionChangedEventArgs(
                    NotifyCollectionChangedAction.Reset));
        }

        /// <summary>
        /// Toggles whether each model is in this collection, matching by case-insensitive FileName.
        /// Null or empty input returns without raising any notification.
        /// </summary>
        public void ToggleCheck(List<SoundModel> models)
        {
            if (models == null ||
                models.Count == 0)
            {
                return;
            }

            // The first model alone decides the direction. If it is checked, toUncheck is false
            // and every existing match of each model is removed. If it is unchecked, existing
            // matches stay. Models with no match are added as new checked copies either way. For
            // example, if this collection holds A and models is [A checked, B unchecked], A is
            // removed and a checked copy of B is appended.
            var toUncheck = !models.First().Checked.Value;
            // Removals and additions are collected first and applied after the loop. This way each
            // lookup runs against the unchanged collection, and the lazy Where query is never
            // enumerated while Items is being modified.
            var removeItems = new List<SoundModel>();
            var addItems = new List<SoundModel>();
            foreach (var model in models)
            {
                // With ignoreCase set to true, string.Compare treats names that differ only in
                // case as the same file. The query is lazy, so it is evaluated once by Any and
                // again by the loop below.
                var _models = this.Where(x => string.Compare(x.FileName, model.FileName, true) == 0).Select(x => x);
                if (_models.Any())
                {
                    if (!toUncheck)
                    {
                        foreach (var _model in _models)
                        {
                            removeItems.Add(_model);
                        }
                    }
                }
                else
                {
                    // Adds a copy built by the SoundModel(SoundModel) constructor, not the given
                    // instance, and forces its Checked to true. If two models share a FileName
                    // that is not yet present, both get copies, because the lookup checks this
                    // collection and not addItems.
                    addItems.Add(new SoundModel(model));
                    addItems.Last().Checked.Value = true;
                }
            }
            // A file listed twice in models puts its match into removeItems twice. The second
            // Remove finds nothing and returns false.
            foreach(var model in removeItems)
            {
                Items.Remove(model);
            }
            foreach(var model in addItems)
            {
                Items.Add(model);
            }
            OnPropertyChanged(new PropertyChangedEventArgs("Count"));
            OnPropertyChanged(new PropertyChangedEventArgs("Item[]"));
            OnCollectionChanged(
                new NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset));
        }

        /// <summary>
        /// Removes the given instances by default equality, unlike ToggleCheck, which matches by
        /// FileName. Null or empty input returns without raising any notification.
        /// </summary>
        public void Uncheck(List<SoundModel> models)
        {
            if (models == null ||
                models.Count == 0)
            {
                return;
            }

            foreach (var model in models)
            {
                Items.Remove(model);
            }
            OnPropertyChanged(new PropertyChangedEventArgs("Count"));
            OnPropertyChanged(new PropertyChangedEventArgs("Item[]"));
            OnCollectionChanged(
                new NotifyCollectionChangedEventArgs(
                    NotifyCollectionChangedAction.Reset));
        }

        /// <summary>
        /// Sets each item's Checked value to true when models holds an item with the same FileName,
        /// ignoring case, and false otherwise. Null or empty models unchecks every item. Membership
        /// and order stay the same, and no collection notification is raised here, so views see the
        /// updates only through each item's Checked value. Each item is checked by a pass over
        /// models, so the cost grows with the product of both sizes.
        /// </summary>
        public void ApplyCheck(SoundModelCollection models)
        {
            if (models == null ||
                models.Count == 0)
            {
                foreach (var model in this)
                {
                    model.Checked.Value = false;
                }
            }
            else
            {
                foreach (var model in this)
                {
                    // For example, an item named song.WAV is checked when models holds an item
                    // named song.wav.
                    var _models = models.Where(x => string.Compare(x.FileName, model.FileName, true) == 0);
                    if (_models.Any())
                    {
                        model.Checked.Value = true;
                    }
                    else
                    {
                        model.Checked.Value = false;
                    }
                }
            }
        }
    }
}

/*
 * Holds app-wide settings in static members: per-column layout for the file list, playback
 * options, waveform preview size and count limits. The static constructor fills the column table
 * and subscribes Playback_Volume, so each volume change is copied into BassManager.CurrentVolume,
 * which the gain DSP reads for every audio block. SetColumnWidth and SetColumnVisible update a
 * table entry first and then raise the matching event.
 */
using Ready.Components;
using Ready.Models;
using Reactive.Bindings;
using System;
using System.Collections.Generic;

namespace Ready.Components
{
    public static class Config
    {
        public delegate void ColumnWidthChangedHandler(SoundModelItemTypes type, double width);
        public static event ColumnWidthChangedHandler OnColumnWidthChanged;

        public delegate void ColumnVisibleChangedHandler(SoundModelItemTypes type, bool visible);
        public static event ColumnVisibleChangedHandler OnColumnVisibleChanged;

        /// <summary>
        /// Filled once in the static constructor; the setters index it directly, so a type with no
        /// entry throws KeyNotFoundException.
        /// </summary>
        public static Dictionary<SoundModelItemTypes, ColumnData> ColumnDatas { get; } = new();
        public static ReactiveProperty<bool> Playback_AutoPlay { get; } = new(true);
        public static ReactiveProperty<float> Playback_Volume { get; } = new(1.0f);

        public static int PreviewWaveformImage_Height = 21;
        /// <summary>
        /// Read as the Waveform column's starting width and by GetWavePower as the target number of
        /// waveform points; changing it later does not resize the existing column entry.
        /// </summary>
        public static int PreviewWaveformImage_Width = 200;
        public static bool PreviewWaveformImage_UseColor = true;
        public static int SearchResultMax = 500;
        public static int HistoryMax = 100;

        public static bool IsInputtingSearchKeyword = false;

        public class ColumnData
        {
            public string ColumnName { get; set; } = string.Empty;
            public double ColumnWidth { get; set; }
            public bool ColumnVisible { get; set; } = true;
            public bool AlwaysVisible { get; set; }
            public ColumnData(string name, double width, bool visible, bool alwaysVisible)
            {
                ColumnName = name;
                ColumnWidth = width;
                ColumnVisible = visible;
                AlwaysVisible = alwaysVisible;
            }
        }

        /// <summary>
        /// Static field initializers run before this body, so the Waveform column starts at
        /// PreviewWaveformImage_Width (200).
        /// </summary>
        static Config()
        {
            ColumnDatas.Add(SoundModelItemTypes.DisplayName, new ColumnData("Name", 200, true, true));
            ColumnDatas.Add(SoundModelItemTypes.Waveform, new ColumnData("Waveform", PreviewWaveformImage_Width, true, false));
            ColumnDatas.Add(SoundModelItemTypes.Duration, new ColumnData("Duration", 80, true, false));
            ColumnDatas.Add(SoundModelItemTypes.BitDepth, new ColumnData("BitDepth", 80, true, false));
            ColumnDatas.Add(SoundModelItemTypes.BitRate, new ColumnData("BitRate", 80, false, false));
            ColumnDatas.Add(SoundModelItemTypes.SampleRate, new ColumnData("SampleRate", 100, true, false));
            ColumnDatas.Add(SoundModelItemTypes.Channels, new ColumnData("Channels", 80, true, false));
            ColumnDatas.Add(SoundModelItemTypes.Comment, new ColumnData("Comment", 200, true, false));
            ColumnDatas.Add(SoundModelItemTypes.Genre, new ColumnData("Genre", 120, true, false));
            ColumnDatas.Add(SoundModelItemTypes.Title, new ColumnData("Title", 150, false, false));
            ColumnDatas.Add(SoundModelItemTypes.Artist, new ColumnData("Artist", 150, false, false));
            ColumnDatas.Add(SoundModelItemTypes.Album, new ColumnData("Album", 150, false, false));
            ColumnDatas.Add(SoundModelItemTypes.AlbumArtist, new ColumnData("AlbumArtist", 150, false, false));
            ColumnDatas.Add(SoundModelItemTypes.Disc, new ColumnData("Disc", 80, false, false));
            ColumnDatas.Add(SoundModelItemTypes.Track, new ColumnData("Track", 80, false, false));
            ColumnDatas.Add(SoundModelItemTypes.Year, new ColumnData("Year", 80, false, false));
            ColumnDatas.Add(SoundModelItemTypes.DateModified, new ColumnData("Date Modified", 120, true, false));
            ColumnDatas.Add(SoundModelItemTypes.TypeName, new ColumnData("Type", 100, false, false));
            ColumnDatas.Add(SoundModelItemTypes.FileSize, new ColumnData("Size", 100, true, false));

            // 再生音量
            Playback_Volume.Subscribe(x => 
            {
                // ReactiveProperty by default pushes its current value on subscribe, so the player
                // volume is set to 1.0 right away and then follows every change.
                BassManager.CurrentVolume = x;
            });
        }

        /// <summary>
        /// Column width for each item
        /// </summary>
        /// <param name="type"></param>
        /// <param name="width"></param>
        public static void SetColumnWidth(SoundModelItemTypes type, double width)
        {
            // The width is stored before the event, so handlers that read ColumnDatas see the new
            // value.
            ColumnDatas[type].ColumnWidth = width;
            OnColumnWidthChanged?.Invoke(type, width);
        }

        /// <summary>
        /// Column visible for each item
        /// </summary>
        /// <param name="type"></param>
        /// <param name="visible"></param>
        public static void SetColumnVisible(SoundModelItemTypes type, bool visible)
        {
            // The flag is stored before the event is raised.
            ColumnDatas[type].ColumnVisible = visible;
            OnColumnVisibleChanged?.Invoke(type, visible);
        }
    }
}

/*
 * Names the sound attributes DisplayName through Comment, plus Waveform; DisplayName is the zero
 * value, so it is what an unset variable of this type holds.
 */
using Microsoft.WindowsAPICodePack.Shell.PropertySystem;
using System.ComponentModel;
using System.Windows;

namespace Ready.Models
{
    public enum SoundModelItemTypes
    {
        DisplayName,
        DateModified,
        TypeName,
        FileSize,
        BitDepth,
        BitRate,
        SampleRate,
        Channels,
        Duration,
        Title,
        Artist,
        Album,
        AlbumArtist,
        Genre,
        Disc,
        Track,
        Year,
        Comment,
        Waveform,
    }
}

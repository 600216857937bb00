// Compile stand-in for MaterialDesignThemes, a library not served here: only the icon that the
// column menu in SoundListView shows beside a visible column.
using System.Windows.Controls;

namespace MaterialDesignThemes.Wpf
{
    public enum PackIconKind
    {
        Check,
    }

    /// <summary>Shows the icon of its Kind as a text glyph.</summary>
    public class PackIcon : TextBlock
    {
        private PackIconKind _kind;

        public PackIconKind Kind
        {
            get => _kind;
            set
            {
                _kind = value;
                Text = value == PackIconKind.Check ? "\u2713" : string.Empty;
            }
        }
    }
}

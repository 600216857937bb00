// Compile stand-in for MahApps.Metro, a library not served here: only the window base class
// that MainWindow.xaml names through the library's XAML namespace.
using System.Windows;
using System.Windows.Markup;

[assembly: XmlnsDefinition("http://metro.mahapps.com/winfx/xaml/controls", "MahApps.Metro.Controls")]

namespace MahApps.Metro.Controls
{
    /// <summary>A plain WPF window: the styled chrome of the real library is not rebuilt.</summary>
    public class MetroWindow : Window
    {
    }
}

using System.Reflection;
using System.Windows;

namespace Ready.Views
{
    /// <summary>
    /// The About window: the program's name and version. Its OK button is the cancel button, which
    /// closes the dialog.
    /// </summary>
    public partial class VersionDialog : Window
    {
        public VersionDialog()
        {
            InitializeComponent();

            versionText.Text = "Version " + Assembly.GetExecutingAssembly().GetName().Version;
        }
    }
}

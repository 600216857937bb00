// Compile stand-in for WindowsAPICodePack, a library not served here: the folder picker that
// CreateLibraryDialog opens, handed on to WPF's own dialogs. The Taskbar and PropertySystem
// namespaces are imported by the app but none of their types is used; each holds one empty type
// so that the namespace exists.
using Microsoft.Win32;

namespace Microsoft.WindowsAPICodePack.Dialogs
{
    public enum CommonFileDialogResult
    {
        None,
        Ok,
        Cancel,
    }

    public class CommonOpenFileDialog
    {
        private readonly string _title;

        public CommonOpenFileDialog(string title)
        {
            _title = title;
        }

        public bool IsFolderPicker { get; set; }

        public string FileName { get; private set; } = string.Empty;

        public CommonFileDialogResult ShowDialog()
        {
            CommonItemDialog dialog = IsFolderPicker
                ? new OpenFolderDialog { Title = _title }
                : new OpenFileDialog { Title = _title };
            if (dialog.ShowDialog() != true)
            {
                return CommonFileDialogResult.Cancel;
            }
            FileName = dialog is OpenFolderDialog folder ? folder.FolderName : ((OpenFileDialog)dialog).FileName;
            return CommonFileDialogResult.Ok;
        }
    }
}

namespace Microsoft.WindowsAPICodePack.Taskbar
{
    /// <summary>Imported only; no member is used.</summary>
    public static class TaskbarNamespace
    {
    }
}

namespace Microsoft.WindowsAPICodePack.Shell.PropertySystem
{
    /// <summary>Imported only; no member is used.</summary>
    public static class PropertySystemNamespace
    {
    }
}

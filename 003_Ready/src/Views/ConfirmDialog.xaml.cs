/*
 * Modal yes/no prompt. SetMessage fills in the text, and each button sets DialogResult to true or
 * false and closes, so ShowDialog returns the user's choice.
 */
#nullable disable
using System.Windows;

namespace Ready.Views
{
    public partial class ConfirmDialog : Window
    {
        public ConfirmDialog()
        {
            InitializeComponent();
        }

        public void SetMessage(string message)
        {
            messageText.Text = message;
        }

        private void yesButton_Click(object sender, RoutedEventArgs e)
        {
            DialogResult = true;
            Close();
        }

        private void noButton_Click(object sender, RoutedEventArgs e)
        {
            DialogResult = false;
            Close();
        }
    }
}

/*
 * One-way WPF binding converter: a non-negative long byte count goes to Utility.GetFileSizeString
 * with true as its second argument, while negatives and any other value give an empty string;
 * ConvertBack throws.
 */
using System;
using System.Globalization;
using System.Windows.Data;

namespace Ready.Components
{
    class FileSizeConverter : IValueConverter
    {
        public object Convert(object value, Type targetType, object parameter, CultureInfo culture)
        {
            if (!(value is long) || (long)value < 0)
            {
                return string.Empty;
            }
            return Utility.GetFileSizeString((long)value, true);
        }

        public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture)
        {
            throw new NotSupportedException();
        }
    }
}

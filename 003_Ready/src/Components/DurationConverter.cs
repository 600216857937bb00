/*
 * One-way WPF binding converter that turns a duration in seconds into text via
 * Utility.GetDurationString; the value must be a boxed double, or the cast throws.
 */
using System;
using System.Globalization;
using System.Windows.Data;

namespace Ready.Components
{
    class DurationConverter : IValueConverter
    {
        public object Convert(object value, Type targetType, object parameter, CultureInfo culture)
        {
            return Utility.GetDurationString((double)value);
        }

        public object ConvertBack(object value, Type targetType, object parameter, CultureInfo culture)
        {
            throw new NotSupportedException();
        }
    }
}

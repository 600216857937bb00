/*
 * Gathers stateless helpers: formatting file sizes, durations and dates for display, mapping
 * colours to a one-byte palette index and amplitude ratios to decibels, cleaning tag strings,
 * searching the WPF visual tree for children of a type, reading typed values from XML with
 * defaults, and locating the per-user data folder where DatabaseManager.Init puts its database.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Windows;
using System.Windows.Media;
using System.Xml.Linq;

namespace Ready.Components
{
    public static class Utility
    {
        /// <summary>
        /// The suffixes start at KB because GetFileSizeString divides by 1024 before choosing one,
        /// and GB is the largest.
        /// </summary>
        private static readonly string[] FILE_SIZE_SUFFIXIES = { "KB", "MB", "GB" };

        /// <summary>
        /// With kbView the value stays in KB; otherwise it is divided by 1024 at most twice. For
        /// example, 5,242,880 bytes is 5,120 KB, which becomes 5.0 MB and is shown as '5.0 MB';
        /// with kbView it shows '5,120 KB'. KB has no decimals while MB and GB have one, and the
        /// group separator follows the current culture.
        /// </summary>
        public static string GetFileSizeString(long fileSize, bool kbView)
        {
            double fileSizeValue = (double)fileSize / 1024.0;

            int suffixIndex = 0;

            if (!kbView)
            {
                for (suffixIndex = 0; suffixIndex < FILE_SIZE_SUFFIXIES.Length - 1; suffixIndex++)
                {
                    if (fileSizeValue < 1024)
                    {
                        break;
                    }
                    fileSizeValue /= 1024;
                }
            }

            if (suffixIndex == 0)
            {
                return string.Format("{0:N0}", fileSizeValue) + " " + FILE_SIZE_SUFFIXIES[suffixIndex];
            }
            return string.Format("{0:N1}", fileSizeValue) + " " + FILE_SIZE_SUFFIXIES[suffixIndex];
        }

        public static string GetDurationString(double duration)
        {
            if (duration < 0)
            {
                return "-";
            }

            double min = Math.Floor(duration / 60);
            double sec = duration % 60;

            // Gives minutes, a colon and seconds with one decimal: 125.4 yields min 2 and sec 5.4,
            // so '2:05.4'. The colon in '0:' is a literal in the numeric format.
            return min.ToString("0:") + sec.ToString("00.0");
        }

        public static string GetDateTimeString(DateTime date)
        {
            // '/' is replaced by the current culture's date separator, and 'H' is a 24-hour hour
            // without a leading zero.
            return date.ToString("yyyy/MM/dd H:mm");
        }

        /// <summary>
        /// Packs a colour into 3 bits of red, 3 of green and 2 of blue, 256 indices in all: (255,
        /// 128, 0) gives r 7, g 3 and b 0, so 7*32 + 3*4 + 0 = 236.
        /// </summary>
        public static byte GetColorIndex(Color color)
        {
            var r = color.R / 36;
            var g = color.G / 36;
            var b = color.B / 85;
            return (byte)(r * 32 + g * 4 + b);
        }

        /// <summary>
        /// Treats ratio as an amplitude ratio, so 1 gives 0 dB and 0.5 about -6.02 dB. Zero,
        /// including a negative clamped to zero, gives negative infinity.
        /// </summary>
        public static float GetDecibel(double ratio)
        {
            if (ratio < 0) { ratio = 0; }
            return (float)(20.0 * Math.Log10(ratio));
        }

        /// <summary>
        /// Drops every CR and LF, then cuts the text at the first null character, so 'Kick\0\0'
        /// becomes 'Kick'.
        /// </summary>
        public static string NormalizeString(string source)
        {
            string result = source.Replace("\r", "").Replace("\n", "");

            int nullchar_index = result.IndexOf('\0', 0);

            if (nullchar_index != -1)
            {
                result = result.Substring(0, nullchar_index);
            }

            return result;
        }

        /// <summary>
        /// Checks only the direct children and returns the first one of the type, or null; unlike
        /// GetChildDependencyObjects it does not descend.
        /// </summary>
        public static DependencyObject GetChildDependencyObject(DependencyObject startObject, Type type)
        {
            DependencyObject result = null;

            if (startObject is null) { return null; }

            int childCount = VisualTreeHelper.GetChildrenCount(startObject);

            for (int i = 0; i < childCount; i++)
            {
                result = VisualTreeHelper.GetChild(startObject, i);

                if (type.IsInstanceOfType(result))
                {
                    return result;
                }
            }

            return null;
        }

        /// <summary>
        /// Walks the visual tree depth first, adding a matching child before its own matches, so
        /// results come in pre-order; startObject itself is never included.
        /// </summary>
        public static List<DependencyObject> GetChildDependencyObjects(DependencyObject startObject, Type type)
        {
            List<DependencyObject> result = new List<DependencyObject>();

            if (startObject is null) { return result; }

            int childCount = VisualTreeHelper.GetChildrenCount(startObject);

            if (childCount == 0)
            {
                return result;
            }


            for (int i = 0; i < childCount; i++)
            {
                DependencyObject child = VisualTreeHelper.GetChild(startObject, i);
                if (child is null) { break; }

                if (type.IsInstanceOfType(child))
                {
                    result.Add(child);
                }

                if (VisualTreeHelper.GetChildrenCount(child) != 0)
                {
                    foreach (var item in GetChildDependencyObjects(child, type))
                    {
                        result.Add(item);
                    }
                }
            }

            return result;
        }

        /// <summary>
        /// Each Parse helper falls back to the default only when the element is absent; the
        /// explicit XElement casts throw FormatException when the text is present but cannot be
        /// parsed.
        /// </summary>
        public static string ParseStringElement(XElement element, string xname, string defaultValue)
        {
            if (element.Element(xname) != null)
            {
                return element.Element(xname).Value;
            }
            return defaultValue;
        }

        public static int ParseIntElement(XElement element, string xname, int defaultValue)
        {
            if (element.Element(xname) != null)
            {
                return (int)element.Element(xname);
            }
            return defaultValue;
        }

        public static float ParseFloatElement(XElement element, string xname, float defaultValue)
        {
            if (element.Element(xname) != null)
            {
                return (float)element.Element(xname);
            }
            return defaultValue;
        }

        public static double ParseDoubleElement(XElement element, string xname, double defaultValue)
        {
            if (element.Element(xname) != null)
            {
                return (double)element.Element(xname);
            }
            return defaultValue;
        }

        public static bool ParseBoolElement(XElement element, string xname, bool defaultValue)
        {
            if (element.Element(xname) != null)
            {
                return (bool)element.Element(xname);
            }
            return defaultValue;
        }

        /// <summary>
        /// A missing element gives the default, while empty text or 'Auto' gives a default
        /// GridLength, whose unit is Auto because that is GridUnitType's zero value.
        /// </summary>
        public static GridLength ParseGridLengthElement(XElement element, string xname, GridLength defaultValue)
        {
            if (element.Element(xname) == null)
            {
                return defaultValue;
            }

            string gridLengthString = element.Element(xname).Value;

            if (string.IsNullOrEmpty(gridLengthString)
                || gridLengthString == "Auto")
            {
                return new GridLength();
            }

            // A lone '*' means one star; otherwise every asterisk is removed and the rest goes on
            // to the numeric parse.
            if (gridLengthString.EndsWith("*"))
            {
                gridLengthString = gridLengthString.Replace("*", string.Empty);

                if (gridLengthString == string.Empty)
                {
                    return new GridLength(1, GridUnitType.Star);
                }
            }

            double value = 1;

            // A parsed number becomes a pixel length, and text that cannot be parsed, such as
            // 'wide', returns the default.
            if (double.TryParse(gridLengthString, out value))
            {
                return new GridLength(value);
            }

            return defaultValue;
        }

        /// <summary>
        /// The roaming application data folder plus 'Ready'; it may not exist yet, which is why
        /// Init creates it.
        /// </summary>
        public static string GetApplicationDataFolderPath()
        {
            return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Ready");
        }
    }
}

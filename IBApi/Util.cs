using System.Globalization;

namespace IBApi
{
    public static class Util
    {
        /// <summary>
        /// double.MaxValue marks an unset value and gives an empty field.
        /// </summary>
        public static string DoubleMaxString(double value)
        {
            return value == double.MaxValue ? "" : value.ToString(CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// Null marks an unset value and gives an empty field; otherwise "1" or "0".
        /// </summary>
        public static string BoolMaxString(bool? value)
        {
            return value == null ? "" : (value.Value ? "1" : "0");
        }
    }
}

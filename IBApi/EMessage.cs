using System;
using System.Diagnostics;
using System.Globalization;

using Google.Protobuf;


namespace IBApi
{
    public static class EMessage
    {
        public static readonly char eolChar = '\0';
        static private string _eol;
        static public string Eol
        {
            get
            {
                if (_eol == null)
                    _eol = new string(eolChar, 1);
                return _eol;
            }
        }


        public static float NO_FLOAT = float.MaxValue;

        //! [argsencoding]
        public static string makeField(object val)
        {
#if DEBUG
            foreach (char c in val?.ToString() ?? string.Empty)
                if (c == eolChar)
                    throw new FormatException();
#endif
            string ret = string.Format(CultureInfo.InvariantCulture, "{0}{1}", val ?? "", Eol);
            System.Type T = val?.GetType();
            if (T == typeof(double) ||
                T == typeof(decimal) ||
                T == typeof(int) ||
                T == typeof(long) ||
                T == typeof(char) ||
                T == typeof(bool))
                return ret;
            Debug.Assert(T == typeof(string) || T == null);
            return ret;
        }
        //! [argsencoding]
    }
}

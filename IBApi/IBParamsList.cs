/*
 * Extension methods that append request fields to a BinaryWriter: scalars go out as UTF-8 text
 * ended by a zero byte, and byte arrays as a length prefix plus raw bytes. Overloads for decimal
 * and for the Max variants turn a MaxValue marker into an empty field, then pass the text to the
 * string overload. Contract and tag lists are flattened into fields in a fixed order.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;

namespace IBApi
{
    public static class IBParamsList
    {
        public static void AddParameter(this BinaryWriter source, decimal value)
        {
            // decimal.MaxValue marks an unset value and is sent as an empty field; other values keep
            // every digit.
            source.AddParameter(value == decimal.MaxValue ? "" : value.ToString(CultureInfo.InvariantCulture));
        }

        public static void AddParameter(this BinaryWriter source, byte[] bytes)
        {
            // The length is written as a 4-byte binary int, not as text, so the reader knows how
            // many raw bytes follow without a terminator.
            source.Write(bytes.Length);
            source.Write(bytes);
        }

        public static void AddParameter(this BinaryWriter source, OutgoingMessages outgoingMessage, int serverVersion)
        {
            source.AddParameter((int)outgoingMessage);
            // From the PROTOBUF server version on, the message id is followed by that message's
            // Criteria entry.
            if (serverVersion >= MinServerVer.PROTOBUF)
                source.AddParameter(MessageCutoff.Criteria[outgoingMessage]);
        }

        public static void AddParameter(this BinaryWriter source, int value)
        {
            source.Write(Encoding.UTF8.GetBytes(value.ToString()));
            // The zero byte ends the field, which is how the reader splits one field from the
            // next.
            source.Write((byte)0);
        }

        public static void AddParameter(this BinaryWriter source, double value)
        {
            source.Write(Encoding.UTF8.GetBytes(Util.DoubleMaxString(value)));
            source.Write((byte)0);
        }

        public static void AddParameter(this BinaryWriter source, bool? value)
        {
            source.Write(Encoding.UTF8.GetBytes(Util.BoolMaxString(value)));
            source.Write((byte)0);
        }

        public static void AddParameter(this BinaryWriter source, string value)
        {
            // A null string becomes an empty field, which is just the terminator byte.
            source.Write(Encoding.UTF8.GetBytes(value ?? ""));
            source.Write((byte)0);
        }

        public static void AddParameter(this BinaryWriter source, Contract value)
        {
            // These fields are written in wire order, so reordering them would shift every later
            // field for the reader.
            source.AddParameter(value.ConId);
            source.AddParameter(value.Symbol);
            source.AddParameter(value.SecType);
            source.AddParameter(value.LastTradeDateOrContractMonth);
            source.AddParameter(value.Right);
            source.AddParameter(value.Strike);
            source.AddParameter(value.Multiplier);
            source.AddParameter(value.Exchange);
            source.AddParameter(value.PrimaryExch);
            source.AddParameter(value.Currency);
            source.AddParameter(value.LocalSymbol);
            source.AddParameter(value.TradingClass);
        }

        public static void AddParameter(this BinaryWriter source, List<TagValue> options)
        {
            // A null or empty list sends the int 0, which is the text "0", not an empty field.
            if (options == null || options.Count == 0)
            {
                source.AddParameter(0);
                return;
            }

            var builder = new StringBuilder();
            foreach (var option in options)
            {
                // Every pair becomes Tag=Value with a trailing semicolon, so {A=1, B=2} is sent as
                // the single field "A=1;B=2;".
                builder.Append($"{option.Tag}={option.Value};");
            }

            source.AddParameter(builder.ToString());
        }

        public static void AddParameterMax(this BinaryWriter source, double value)
        {
            // The invariant culture gives 1.5 as "1.5" whatever the machine's locale.
            var str = value == double.MaxValue ? "" : value.ToString(CultureInfo.InvariantCulture);
            source.AddParameter(str);
        }

        public static void AddParameterMax(this BinaryWriter source, int value)
        {
            var str = value == int.MaxValue ? "" : value.ToString();
            source.AddParameter(str);
        }

        public static bool isAsciiPrintable(string str)
        {
            // A null string counts as printable.
            if (str == null)
                return true;

            var strLen = str.Length;
            for (var i = 0; i < strLen; i++)
            {
                var ch = str[i];
                // Only codes 32 through 126 pass, so tab, newline or "é" (233) return false.
                if (ch < 32 || ch >= 127)
                    return false;
            }

            return true;
        }
    }
}

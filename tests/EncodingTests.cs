using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;

using IBApi;
using Xunit;

namespace Tests
{
    public class EncodingTests
    {
        private static string Encode(Action<BinaryWriter> write)
        {
            var stream = new MemoryStream();
            write(new BinaryWriter(stream));
            return Encoding.UTF8.GetString(stream.ToArray());
        }

        private static string Fields(params object[] values) => string.Join("\0", values) + "\0";

        [Fact]
        public void FieldsEndInZeroAndUnsetValuesGoOutEmpty()
        {
            Assert.Equal(Fields(42, "", 1.5, "", "", 1, 0, ""), Encode(w =>
            {
                w.AddParameter(42);
                w.AddParameter((string)null);
                w.AddParameter(1.5);
                w.AddParameter(double.MaxValue);
                w.AddParameterMax(int.MaxValue);
                w.AddParameter((bool?)true);
                w.AddParameter((bool?)false);
                w.AddParameter((bool?)null);
            }));
        }

        [Fact]
        public void DecimalsKeepEveryDigitAndTheirUnsetMarkerGoesOutEmpty()
        {
            Assert.Equal(Fields("0.1234567890123456789", ""), Encode(w =>
            {
                w.AddParameter(0.1234567890123456789m);
                w.AddParameter(decimal.MaxValue);
            }));
        }

        [Fact]
        public void FractionsGoOutWithAPointUnderACommaLocale()
        {
            var culture = CultureInfo.CurrentCulture;
            CultureInfo.CurrentCulture = new CultureInfo("de-DE");
            try
            {
                Assert.Equal("1.5\0" + "2.5\0", Encode(w => { w.AddParameterMax(1.5); w.AddParameter(2.5m); }));
                Assert.Equal("1.5\0", EMessage.makeField(1.5));
            }
            finally
            {
                CultureInfo.CurrentCulture = culture;
            }
        }

        [Fact]
        public void TagValuesGoOutAsOneFieldAndAnEmptyListAsZero()
        {
            var options = new List<TagValue> { new TagValue { Tag = "a", Value = "1" }, new TagValue { Tag = "b", Value = "2" } };
            Assert.Equal(Fields(0, "a=1;b=2;"), Encode(w => { w.AddParameter(new List<TagValue>()); w.AddParameter(options); }));
        }

        [Fact]
        public void ContractFieldsGoOutInOrder()
        {
            var contract = new Contract { ConId = 7, Symbol = "ABC", SecType = "OPT", Strike = 2.5, Exchange = "X", Currency = "USD" };
            Assert.Equal(Fields(7, "ABC", "OPT", "", "", 2.5, "", "X", "", "USD", "", ""), Encode(w => w.AddParameter(contract)));
        }

        [Fact]
        public void MessageIdCarriesItsCutoffFromProtobufServersOn()
        {
            var id = OutgoingMessages.RequestExecutions;
            Assert.Equal(Fields((int)id), Encode(w => w.AddParameter(id, MinServerVer.PROTOBUF - 1)));
            Assert.Equal(Fields((int)id, MessageCutoff.Criteria[id]), Encode(w => w.AddParameter(id, MinServerVer.PROTOBUF)));
        }

        [Fact]
        public void MakeFieldEndsEachValueInZero()
        {
            Assert.Equal("42\0", EMessage.makeField(42));
            Assert.Equal("\0", EMessage.makeField(null));
#if DEBUG
            Assert.Throws<FormatException>(() => EMessage.makeField("a\0b"));
#endif
        }
    }
}

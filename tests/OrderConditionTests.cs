/*
 * Round-trips a MarginCondition through Serialize and Deserialize by way of an EDecoder, and
 * checks which fields take part in equality and hashing.
 */
using System.IO;

using IBApi;
using Xunit;

namespace Tests
{
    public class OrderConditionTests
    {
        [Fact]
        public void MarginConditionWrittenBySerializeReadsBackThroughTheDecoder()
        {
            var written = new MarginCondition { Percent = 30, IsMore = true, IsConjunction = true };
            var stream = new MemoryStream();
            written.Serialize(new BinaryWriter(stream));
            var signal = new EReaderSignal();
            var decoder = new EDecoder(MinServerVer.PROTOBUF, new EClient(new RecordingWrapper(), signal), signal);
            // Frame puts the serialized bytes behind their 4-byte big-endian length. The bytes are
            // only appended and ProcessInput is never called, so they stay in the decoder for
            // Deserialize.
            foreach (var b in TestSupport.Frame(stream.ToArray()))
                decoder.AppendInput(b);

            var read = new MarginCondition();
            read.Deserialize(decoder);

            Assert.Equal(written, read);
            Assert.Equal(OrderConditionType.Margin, read.Type);
            Assert.True(read.IsConjunction);
            // Percent 30 with IsMore true gives this text.
            Assert.Equal("the margin cushion percent is more than 30%", read.ToString());
        }

        [Fact]
        public void ConditionsDifferingInThresholdOrConjunctionAreNotEqualAndEqualOnesHashAlike()
        {
            // Equal conditions must hash alike. Changing Percent alone, or IsConjunction alone,
            // must break equality, so both count in Equals.
            var condition = new MarginCondition { Percent = 30, IsMore = true, IsConjunction = true };

            Assert.Equal(condition.GetHashCode(), new MarginCondition { Percent = 30, IsMore = true, IsConjunction = true }.GetHashCode());
            Assert.NotEqual(condition, new MarginCondition { Percent = 40, IsMore = true, IsConjunction = true });
            Assert.NotEqual(condition, new MarginCondition { Percent = 30, IsMore = true, IsConjunction = false });
        }
    }
}

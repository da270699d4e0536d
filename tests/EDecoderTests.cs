/*
 * Feeds bytes to an EDecoder one at a time or in batches. It checks that only complete messages
 * reach the wrapper and that a message with an unknown id is passed over. It also checks that a
 * trailing partial message is held until the rest arrives, and that the reader signal stays unset
 * until a whole message has been handled.
 */
using System.Linq;

using IBApi;
using Xunit;

namespace Tests
{
    public class EDecoderTests
    {
        private readonly RecordingWrapper wrapper = new RecordingWrapper();
        private readonly EReaderSignal signal = new EReaderSignal();
        private readonly EDecoder decoder;

        public EDecoderTests()
        {
            decoder = new EDecoder(MinServerVer.PROTOBUF, new EClient(wrapper, signal), signal);
        }

        [Fact]
        public void ErrorMessageFedAByteAtATimeReachesTheWrapperWhenWhole()
        {
            var message = TestSupport.Message((int)IncomingMessages.Error, 7, 3, "bad request");
            // All bytes but the last, each followed by ProcessInput; every pass sees an incomplete
            // message, so nothing reaches the wrapper.
            foreach (var b in message.Take(message.Length - 1))
            {
                decoder.AppendInput(b);
                decoder.ProcessInput();
            }
            Assert.Empty(wrapper.Errors);
            Assert.False(signal.waitForSignal(0));

            decoder.AppendInput(message.Last());
            // The counter holds the bytes appended since the last ProcessInput, here the single
            // last byte; processing resets it to 0.
            Assert.Equal(1, decoder.NumAddedInputSinceLastProcessed);
            decoder.ProcessInput();

            Assert.Equal(0, decoder.NumAddedInputSinceLastProcessed);
            Assert.Equal((7, 3, "bad request"), Assert.Single(wrapper.Errors));
            Assert.True(signal.waitForSignal(0));
        }

        [Fact]
        public void UnknownMessageIsSkippedAndAPartialOneIsKeptForTheNextPass()
        {
            var input = TestSupport.Message(99, "ignored")
                .Concat(TestSupport.Message((int)IncomingMessages.Error, -1, 5, "late")).ToArray();
            // Three bytes are held back, so the first pass holds the whole message with id 99 plus
            // a partial error message.
            int firstPass = input.Length - 3;
            foreach (var b in input.Take(firstPass))
                decoder.AppendInput(b);
            decoder.ProcessInput();
            Assert.Empty(wrapper.Errors);
            Assert.False(signal.waitForSignal(0));

            foreach (var b in input.Skip(firstPass))
                decoder.AppendInput(b);
            // This pass completes the error message, and the skipped message is not read again, so
            // exactly one error arrives.
            decoder.ProcessInput();

            Assert.Equal((-1, 5, "late"), Assert.Single(wrapper.Errors));
        }
    }
}

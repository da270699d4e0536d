using System.Buffers.Binary;
using System.Collections.Generic;
using System.Text;

using IBApi.protobuf;

namespace IBApi
{
    /// <summary>
    /// Collects the bytes that the reader appends and hands on each complete message: its payload's
    /// length as 4 big-endian bytes, then zero-ended fields, the first being the message id.
    /// </summary>
    public partial class EDecoder : IDecoder
    {
        protected Dictionary<string,int> ErrorCodeMsgEndString = new Dictionary<string, int>();

        protected int serverVersion;
        protected EClient client;
        protected EReaderSignal eReaderSignal;

        private readonly List<byte> input = new List<byte>();
        // Where the next field of the message at the front of the input starts; 0 before its
        // length has been passed.
        private int position;

        public EDecoder(int serverVersion, EClient client, EReaderSignal signal)
        {
            this.serverVersion = serverVersion;
            this.client = client;
            eReaderSignal = signal;
        }

        /// <summary>
        /// Run reads this to decide whether another ProcessInput pass is needed. A value of 0 means
        /// all appended input has been consumed.
        /// </summary>
        public int NumAddedInputSinceLastProcessed { get; private set; }

        public void AppendInput(byte b)
        {
            input.Add(b);
            NumAddedInputSinceLastProcessed++;
        }

        /// <summary>
        /// Hands on every complete message in the input; a partial one is kept for a later pass.
        /// </summary>
        public void ProcessInput()
        {
            NumAddedInputSinceLastProcessed = 0;
            while (input.Count >= 4)
            {
                int length = BinaryPrimitives.ReadInt32BigEndian(input.GetRange(0, 4).ToArray());
                if (input.Count < 4 + length)
                    return;
                var msgId = (IncomingMessages)int.Parse(ReadString());
                if (msgId == IncomingMessages.Error)
                {
                    int id = int.Parse(ReadString());
                    int errorCode = int.Parse(ReadString());
                    client.eWrapper.error(id, errorCode, ReadString());
                    eReaderSignal.issueSignal();
                }
                // Any other message is skipped whole.
                input.RemoveRange(0, 4 + length);
                position = 0;
            }
        }

        public string ReadString()
        {
            if (position == 0)
                position = 4;
            int end = input.IndexOf(0, position);
            var field = Encoding.UTF8.GetString(input.GetRange(position, end - position).ToArray());
            position = end + 1;
            return field;
        }
    }
}

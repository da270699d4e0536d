using System;
using System.Buffers.Binary;
using System.Collections.Concurrent;
using System.Linq;
using System.Text;

using IBApi;
using Xunit;

// OpenBars, the back end state and its files in saveddata/ are shared by every test.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Tests
{
    public class RecordingWrapper : EWrapper
    {
        public readonly ConcurrentQueue<(int Id, int Code, string Msg)> Errors = new ConcurrentQueue<(int Id, int Code, string Msg)>();
        public readonly ConcurrentQueue<Exception> Exceptions = new ConcurrentQueue<Exception>();

        public void error(Exception e) => Exceptions.Enqueue(e);

        public void error(int id, int errorCode, string errorMsg) => Errors.Enqueue((id, errorCode, errorMsg));
    }

    public static class TestSupport
    {
        /// <summary>
        /// A whole message as the server sends it: the payload's length as 4 big-endian bytes, then
        /// the fields.
        /// </summary>
        public static byte[] Message(params object[] fields)
        {
            return Frame(Encoding.UTF8.GetBytes(string.Concat(fields.Select(EMessage.makeField))));
        }

        public static byte[] Frame(byte[] payload)
        {
            var length = new byte[4];
            BinaryPrimitives.WriteInt32BigEndian(length, payload.Length);
            return length.Concat(payload).ToArray();
        }
    }
}

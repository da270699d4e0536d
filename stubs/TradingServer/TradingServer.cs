// Stands in for the trading server, which cannot be had here. It speaks the client's own protocol
// on 127.0.0.1: it answers each handshake with its server version, prints one line for each
// request that a client sends, and turns away a client whose id another connected client holds.
using System;
using System.Buffers.Binary;
using System.Collections.Concurrent;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

using IBApi;

namespace Stubs
{
    public class TradingServer
    {
        /// <summary>
        /// The error code sent to a client whose id is in use.
        /// </summary>
        public const int DuplicateClientIdCode = 2;

        private readonly TcpListener listener;
        private readonly TextWriter log;
        private readonly ConcurrentDictionary<int, TcpClient> clients = new ConcurrentDictionary<int, TcpClient>();

        public TradingServer(int port, TextWriter log)
        {
            listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            this.log = TextWriter.Synchronized(log);
        }

        public int Port => ((IPEndPoint)listener.LocalEndpoint).Port;

        public static void Main(string[] args)
        {
            var server = new TradingServer(int.Parse(args[0]), Console.Out);
            Console.WriteLine($"Trading server stand-in listening on 127.0.0.1:{server.Port}");
            server.Run();
        }

        /// <summary>
        /// Accepts clients for ever, serving each on a thread of its own.
        /// </summary>
        public void Run()
        {
            while (true)
            {
                var client = listener.AcceptTcpClient();
                new Thread(() => Serve(client)) { IsBackground = true }.Start();
            }
        }

        private void Serve(TcpClient client)
        {
            using (client)
            {
                var stream = client.GetStream();
                int clientId = int.Parse(ReadMessage(stream)[0]);
                // The id is taken before the handshake is answered, so a client whose connect has
                // returned holds it against any client that connects after it.
                var added = clients.TryAdd(clientId, client);
                Send(stream, MinServerVer.PROTOBUF);
                if (!added)
                {
                    log.WriteLine($"client {clientId}: turned away, the id is in use");
                    Send(stream, (int)IncomingMessages.Error, EClientErrors.NO_VALID_ID, DuplicateClientIdCode,
                        $"Client id {clientId} is already in use");
                    return;
                }
                try
                {
                    // A server at PROTOBUF or later gets each message id followed by its cutoff.
                    for (var fields = ReadMessage(stream); fields != null; fields = ReadMessage(stream))
                        log.WriteLine($"client {clientId}: {(OutgoingMessages)int.Parse(fields[0])} (cutoff {fields[1]})");
                }
                catch (IOException)
                {
                    // The client went away in the middle of a message.
                }
                finally
                {
                    clients.TryRemove(clientId, out _);
                }
            }
        }

        /// <summary>
        /// Reads one message (4 big-endian length bytes, then zero-ended fields); null at the end
        /// of the stream.
        /// </summary>
        private static string[] ReadMessage(Stream stream)
        {
            var length = new byte[4];
            if (stream.ReadAtLeast(length, 4, throwOnEndOfStream: false) < 4)
                return null;
            var payload = new byte[BinaryPrimitives.ReadInt32BigEndian(length)];
            stream.ReadExactly(payload);
            return Encoding.UTF8.GetString(payload, 0, payload.Length - 1).Split(EMessage.eolChar);
        }

        private static void Send(Stream stream, params object[] fields)
        {
            var payload = Encoding.UTF8.GetBytes(string.Concat(fields.Select(EMessage.makeField)));
            var length = new byte[4];
            BinaryPrimitives.WriteInt32BigEndian(length, payload.Length);
            stream.Write(length);
            stream.Write(payload);
        }
    }
}

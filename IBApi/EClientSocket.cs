using System;
using System.Buffers.Binary;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace IBApi
{
    /// <summary>
    /// The client's connection to the server. Both ways a message is its payload's length as 4
    /// big-endian bytes, then the payload: fields as IBParamsList writes them.
    /// </summary>
    public class EClientSocket
    {
        private const int Disconnected = 0, Connecting = 1, Connected = 2;
        private volatile int state = Disconnected;
        private TcpClient tcpClient;
        protected EReaderSignal eReaderSignal;

        public EClientSocket(EClient client, EReaderSignal signal)
        {
            Client = client;
            eReaderSignal = signal;
        }

        /// <summary>
        /// The client that owns this socket; the decoder hands messages through it to its wrapper.
        /// </summary>
        public EClient Client { get; }

        public EWrapper eWrapper => Client.eWrapper;

        public Stream TcpStream { get; private set; }

        public int ServerVersion { get; private set; }

        public bool DisconnectRequested { get; private set; }

        public bool IsConnected()
        {
            return state == Connected;
        }

        public bool IsConnecting()
        {
            return state == Connecting;
        }

        /// <summary>
        /// Sends the client id and reads the server version that the server answers with.
        /// </summary>
        public void eConnect(string host, int port, int clientId)
        {
            try
            {
                state = Connecting;
                DisconnectRequested = false;
                tcpClient = new TcpClient(host, port);
                TcpStream = tcpClient.GetStream();
                var handshake = new MemoryStream();
                new BinaryWriter(handshake).AddParameter(clientId);
                Send(handshake.ToArray());

                var length = new byte[4];
                TcpStream.ReadExactly(length);
                var answer = new byte[BinaryPrimitives.ReadInt32BigEndian(length)];
                TcpStream.ReadExactly(answer);
                ServerVersion = int.Parse(Encoding.UTF8.GetString(answer, 0, Array.IndexOf(answer, (byte)0)));
                state = Connected;
            }
            catch (Exception e)
            {
                Close();
                eWrapper.error(e);
            }
        }

        public void Send(byte[] payload)
        {
            var length = new byte[4];
            BinaryPrimitives.WriteInt32BigEndian(length, payload.Length);
            lock (this)
            {
                TcpStream.Write(length);
                TcpStream.Write(payload);
            }
        }

        /// <summary>
        /// A disconnect the caller asked for: the connection closes, and EReader stops reading.
        /// </summary>
        public void eDisconnect()
        {
            DisconnectRequested = true;
            Close();
        }

        public void Close()
        {
            // Marked disconnected first, so that a read broken by this close is not reported.
            state = Disconnected;
            tcpClient?.Close();
        }
    }
}

/*
 * Reads bytes from the connection's stream on a thread of its own and feeds them, one at a time,
 * to an EDecoder, which hands each complete message on through the client's wrapper and signal.
 * PutMessageToQueue starts Run. Run loops on readSingleMessage, which calls ProcessMsg. The loop
 * stops when the socket is no longer connected, a read fails or ends, or a disconnect is
 * requested, and the socket is then closed if it is still connected. Errors met while connected go
 * to the wrapper instead of being thrown.
 */
using System;
using System.IO;
using System.Threading;

using IBApi.protobuf;

namespace IBApi
{
    public class EReader
    {
        protected EClientSocket clientSocket;
        /// <summary>
        /// Made once per reader, so it keeps any partial message between reads.
        /// </summary>
        protected EDecoder processMsgsDecoder;

        protected Stream tcpStream;

        // No Need to lock here as all the interactions with it are done via EWrapper or EReaderSignal which are thread-safe

        public EReader(EClientSocket clientSocket, EReaderSignal signal)
        {
            this.tcpStream = clientSocket.TcpStream;
            this.clientSocket = clientSocket;

            processMsgsDecoder = new EDecoder(clientSocket.ServerVersion, clientSocket.Client, signal);
        }

        public bool IsConnected()
        {
            return clientSocket.IsConnected();
        }

        public void Close()
        {
            clientSocket.Close();
        }



        //! [processmsg]
        public virtual int ProcessMsg()
        {
            // A fresh 4096-byte buffer on each call takes at most that many bytes per read; longer
            // messages build up in the decoder across calls.
            byte[] buf = new byte[4096];
            if (clientSocket.DisconnectRequested) {
                clientSocket.Close();
                return -1;
            }
            int read;
            try 
            {
                read = tcpStream.Read(buf, 0, buf.Length);
            }
            catch (Exception e2) 
            {
                if(clientSocket.IsConnected())
                    clientSocket.eWrapper.error(e2);
                read = -1;
            }
            if (read > 0) {
                // ProcessInput runs after every byte, so a message is handed on as soon as its
                // last byte arrives. A read holding one whole message and part of the next
                // dispatches the first and keeps the rest.
                for (int i = 0; i < read; i++) {
                    processMsgsDecoder.AppendInput(buf[i]);
                    processMsgsDecoder.ProcessInput();
                }
            } else if (read <= 0) {
                // A read of 0 means the stream has ended; it is returned as -1, like a failure, so
                // the caller stops.
                if (clientSocket.IsConnected())
                    clientSocket.Close();
                read = -1;
            }
            return read;
        }
        //! [processmsg]

        //! [putmessagetoqueue]
        public void PutMessageToQueue()
        {
            // The thread is created with default settings, so it is a foreground thread and keeps
            // the process alive until Run returns.
            Thread thr = new Thread(Run);
            thr.Start();
        }
        //! [putmessagetoqueue]

        //! [run]
        public void Run() 
        {
            try 
            {
                while (clientSocket.IsConnected())
                {
                    int readyToProcess = readSingleMessage();
                    if (readyToProcess <= 0)
                        break;

                    // ProcessInput resets NumAddedInputSinceLastProcessed to 0, so this loop ends
                    // after one pass unless bytes are appended in the meantime.
                    while (readyToProcess > 0)
                    {
                        processMsgsDecoder.ProcessInput();
                        readyToProcess = processMsgsDecoder.NumAddedInputSinceLastProcessed;
                    }
                }
            }
            catch (Exception e2) 
            {
                clientSocket.eWrapper.error(e2);
            }
            finally 
            {
                if (clientSocket.IsConnected())
                    Close();
            }
        }
        //! [run]

        //! [readsinglemessage]
        public virtual int readSingleMessage()
        {
            try 
            {
                int read = ProcessMsg();

                if (read == 0)
                {
                    // timeout, continue trying
                    return 1;
                }

                return read;
            }
            catch (Exception e) 
            {
                // Returning 0 makes Run leave its loop.
                if(clientSocket.IsConnected())
                    clientSocket.eWrapper.error(e);
            }
            return 0;
        }
        //! [readsinglemessage]

    }
}

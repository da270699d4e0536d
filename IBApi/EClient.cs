using System;
using System.IO;
using System.Net.Sockets;

using IBApi.protobuf;
using Google.Protobuf;

namespace IBApi
{
    /// <summary>
    /// Provides access to the trading API. This class implements all the
    /// methods necessary to communicate with the trading server. 
    /// </summary>
    public partial class EClient
    {
        protected EReaderSignal eReaderSignal;
        protected EClientSocket clientSocket;
        protected int clientId;
        protected internal EWrapper eWrapper;

        public EClient(EReaderSignal signal) 
        {
            this.eReaderSignal = signal;
            clientSocket = new EClientSocket(this, signal);
            // A value of -1 marks the client as having no client id. Close restores it to -1.
            ClientId = -1;
        }

        public EClient(EWrapper wrapper, EReaderSignal signal) : this(signal)
        {
            eWrapper = wrapper;
        }

        /// <summary>
        /// The market data type that reqMarketDataType stores for later reqMrkDataRedis calls.
        /// </summary>
        protected int MarketDataType { get; set; }

        /// <summary>
        /// Connects to the server and starts reading its messages on a thread of their own.
        /// </summary>
        public virtual void connect(string host, int port, int clientId)
        {
            clientSocket.eConnect(host, port, clientId);
            if (!IsConnected())
                return;
            ClientId = clientId;
            new EReader(clientSocket, eReaderSignal).PutMessageToQueue();
        }

        public virtual int ClientId
        {
            get { return clientId; }
            set { clientId = value; }
        }

        //! [isConnected]
        public virtual bool IsConnected()
        {
            return clientSocket.IsConnected();
        }
        //! [isConnected]
        public virtual bool IsConnecting()
        {
            return clientSocket.IsConnecting();
        }

        //! [eDisconnect]
        public virtual void Close()
        {
            //send close to server
            close(); //to stop reading candle

            CashBalanceRepository.SaveCashBalance();

            PositionDataBase.AddPositionDataPoint();

            OptionChainManagement.SavePositionsJson();

            SellingContracts();

            Console.WriteLine("\nAutotrader will now take a snapshot of current positions and cash balance in: saveddata/cashbalance.txt, /saveddata/portfolio/load/positiondb.txt to be used for the next run.\n");

            Console.WriteLine("See you next time!");

            this.clientSocket.eDisconnect();

            this.clientId = -1;
        }
        //! [eDisconnect]

        private void close()
        {
            OpenBars.StopAll();
        }

        private void SellingContracts()
        {
            // Open, active and completed orders are processed in this order during shutdown.
            processOpenOrdersRequest();

            processExecutionActiveOrders();

            processCompletedOrdersRequest();
        }

        private void processOpenOrdersRequest()
        {
            sendRequest(OutgoingMessages.RequestOpenOrders);
        }

        private void processExecutionActiveOrders()
        {
            sendRequest(OutgoingMessages.RequestExecutions);
        }

        private void processCompletedOrdersRequest()
        {
            sendRequest(OutgoingMessages.RequestCompletedOrders);
        }

        private void sendRequest(OutgoingMessages request)
        {
            if (!IsConnected())
            {
                ReportNotConnected();
                return;
            }

            var message = new MemoryStream();
            new BinaryWriter(message).AddParameter(request, clientSocket.ServerVersion);
            clientSocket.Send(message.ToArray());
        }


        //! [reqmktdata]
        public virtual void reqMrkDataRedis(int tickerId, Contract contract)
        {
            OpenBars.AddTickerReq(tickerId, contract.ConId, MarketDataType);
        }
        //! [reqmktdata]

        /// <summary>
        /// Sets the market data type used for subsequent market data requests.
        /// </summary>
        /// <param name="marketDataType">The market data type</param>
        //! [reqmktdata]
        public virtual void reqMarketDataType(int marketDataType)
        {
            if (!IsConnected())
            {
                ReportNotConnected();
                return;
            }

            // This only stores the type. It takes effect in later reqMrkDataRedis calls and is not
            // sent to the server here.
            MarketDataType = marketDataType;
        }

        private void ReportNotConnected()
        {
            // NO_VALID_ID is used because the error is not tied to any request id.
            eWrapper.error(EClientErrors.NO_VALID_ID, EClientErrors.NOT_CONNECTED.Code, EClientErrors.NOT_CONNECTED.Message);
        }
        //! [reqmktdata]
    }
}

using System.IO;
using System.Linq;
using System.Threading;

using IBApi;
using Stubs;
using Xunit;

namespace Tests
{
    public class TradingServerTests
    {
        private readonly StringWriter log = new StringWriter();
        private readonly TradingServer server;

        public TradingServerTests()
        {
            // Port 0 lets the system pick a free port, read back through server.Port, so each test
            // instance gets a listener of its own.
            server = new TradingServer(0, log);
            // Run accepts clients for ever; a background thread keeps it from holding the test
            // process open.
            new Thread(server.Run) { IsBackground = true }.Start();
        }

        private string[] LogLines() => log.ToString().Split('\n', System.StringSplitOptions.RemoveEmptyEntries);

        [Fact]
        public void ConnectedClientKeepsItsMarketDataTypeAndCloseSendsTheOrderRequestsInOrder()
        {
            var wrapper = new RecordingWrapper();
            var client = new EClient(wrapper, new EReaderSignal());
            client.connect("127.0.0.1", server.Port, 9);
            Assert.True(client.IsConnected());
            Assert.Equal(9, client.ClientId);

            client.reqMarketDataType(3);
            client.reqMrkDataRedis(1, new Contract { ConId = 77 });
            // The ticker entry pairs contract id 77 with the value 3 passed to reqMarketDataType
            // just before.
            Assert.Equal((77, 3), OpenBars.TickerReqs[1]);

            client.Close();

            Assert.False(client.IsConnected());
            Assert.Equal(-1, client.ClientId);
            // The server logs from its own thread as each message is read, so the test polls for
            // up to 5 seconds until all three lines are there.
            Assert.True(SpinWait.SpinUntil(() => LogLines().Length == 3, 5000));
            Assert.Equal(new[] { "RequestOpenOrders", "RequestExecutions", "RequestCompletedOrders" },
                LogLines().Select(line => line.Split(' ')[2]));
            Assert.All(LogLines(), line => Assert.StartsWith("client 9: ", line));
            Assert.Empty(wrapper.Errors);
            Assert.Empty(wrapper.Exceptions);
        }

        [Fact]
        public void SecondClientWithTheSameIdGetsTheErrorAndEndsDisconnected()
        {
            var first = new EClient(new RecordingWrapper(), new EReaderSignal());
            first.connect("127.0.0.1", server.Port, 4);
            var wrapper = new RecordingWrapper();
            var signal = new EReaderSignal();
            var second = new EClient(wrapper, signal);
            second.connect("127.0.0.1", server.Port, 4);

            // The server sends the error after answering the handshake, so the test waits for the
            // reader signal before looking at the wrapper.
            Assert.True(signal.waitForSignal(5000));
            Assert.Equal(TradingServer.DuplicateClientIdCode, Assert.Single(wrapper.Errors).Code);
            // The server closes the second connection right after the error, so that client drops
            // to disconnected while the first keeps id 4.
            Assert.True(SpinWait.SpinUntil(() => !second.IsConnected(), 5000));
            Assert.True(first.IsConnected());
            first.Close();
        }
    }
}

/*
 * Exercises an EClient that never connects. A request reports NOT_CONNECTED to the wrapper, and
 * reqMrkDataRedis still records its ticker in OpenBars. Close clears the tickers, writes the cash
 * balance and positions under saveddata, and the load methods restore them from there.
 */
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.Json;

using IBApi;
using Xunit;

namespace Tests
{
    public class EClientTests
    {
        private readonly RecordingWrapper wrapper = new RecordingWrapper();
        private readonly EClient client;

        public EClientTests()
        {
            client = new EClient(wrapper, new EReaderSignal());
        }

        [Fact]
        public void ReqMarketDataTypeWhileNotConnectedReportsIt()
        {
            // With no connection, this call ends in one wrapper error under NO_VALID_ID carrying
            // NOT_CONNECTED's code and message.
            client.reqMarketDataType(2);

            Assert.Equal((EClientErrors.NO_VALID_ID, EClientErrors.NOT_CONNECTED.Code, EClientErrors.NOT_CONNECTED.Message),
                Assert.Single(wrapper.Errors));
        }

        [Fact]
        public void ReqMrkDataRedisKeepsTheTickerWithItsContractId()
        {
            client.reqMrkDataRedis(3, new Contract { ConId = 42 });

            Assert.Equal(42, OpenBars.TickerReqs[3].ContractId);
        }

        [Fact]
        public void CloseWhileNotConnectedKeepsTheStateForTheNextRunAndReportsEachRequest()
        {
            // The folder is removed first, so the single-line check below sees only what this
            // Close writes.
            if (Directory.Exists("saveddata"))
                Directory.Delete("saveddata", true);
            CashBalanceRepository.CashBalance = 1250.5m;
            OptionChainManagement.Positions.Clear();
            OptionChainManagement.Positions[42] = 3;
            OpenBars.AddTickerReq(1, 42, 1);

            client.Close();

            Assert.Empty(OpenBars.TickerReqs);
            Assert.EndsWith(" 1250.5 {\"42\":3}", Assert.Single(File.ReadAllLines("saveddata/portfolio/load/positiondb.txt")));
            // Three NOT_CONNECTED reports are expected, one for each request Close tries to send
            // without a connection; the server test shows those three order requests.
            Assert.Equal(3, wrapper.Errors.Count(e => e.Code == EClientErrors.NOT_CONNECTED.Code));
            Assert.Equal(-1, client.ClientId);

            // The state is zeroed before loading, so the asserts prove the values come back from
            // the file and did not survive in memory.
            CashBalanceRepository.CashBalance = 0;
            OptionChainManagement.Positions.Clear();
            CashBalanceRepository.LoadCashBalance();
            OptionChainManagement.LoadPositionsJson();
            Assert.Equal(1250.5m, CashBalanceRepository.CashBalance);
            Assert.Equal(new Dictionary<int, decimal> { { 42, 3 } }, OptionChainManagement.Positions);
        }
    }
}

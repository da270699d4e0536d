/*
 * Starts the back end. It takes an optional leading host flag, then loads the saved cash balance
 * and positions. It connects an EClient using the port and client id, sets the market data type,
 * and calls reqMrkDataRedis once for each remaining contract id. Pressing Enter closes the client.
 */
using System;
using System.Linq;

using IBApi;

namespace Backend
{
    /// <summary>
    /// The back end's start: Backend [--host HOST] PORT CLIENT_ID MARKET_DATA_TYPE CONTRACT_ID...
    /// </summary>
    public static class Program
    {
        public static void Main(string[] args)
        {
            string host = "127.0.0.1";
            // The flag counts only as the first argument. Dropping it together with its value
            // keeps the port at args[0] with or without the flag.
            if (args.Length > 0 && args[0] == "--host")
            {
                host = args[1];
                args = args.Skip(2).ToArray();
            }

            CashBalanceRepository.LoadCashBalance();
            OptionChainManagement.LoadPositionsJson();

            var client = new EClient(new ConsoleWrapper(), new EReaderSignal());
            client.connect(host, int.Parse(args[0]), int.Parse(args[1]));
            client.reqMarketDataType(int.Parse(args[2]));
            // Ticker ids start at 1, so args[3] gets id 1 and args[4] gets id 2.
            for (int i = 3; i < args.Length; i++)
                client.reqMrkDataRedis(i - 2, new Contract { ConId = int.Parse(args[i]) });

            Console.WriteLine("Press Enter to stop.");
            Console.ReadLine();
            client.Close();
        }

        private class ConsoleWrapper : EWrapper
        {
            public void error(Exception e)
            {
                Console.WriteLine("Exception: " + e.Message);
            }

            public void error(int id, int errorCode, string errorMsg)
            {
                Console.WriteLine($"Error. Id: {id}, Code: {errorCode}, Msg: {errorMsg}");
            }
        }
    }
}

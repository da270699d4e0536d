/*
 * Records ticker requests by ticker id in a concurrent dictionary, exposes them through a
 * read-only view, and lets StopAll clear every record.
 */
using System.Collections.Concurrent;
using System.Collections.Generic;

namespace IBApi
{
    /// <summary>
    /// The open ticker requests, by ticker id, until EClient's close stops them.
    /// </summary>
    public static class OpenBars
    {
        private static readonly ConcurrentDictionary<int, (int ContractId, int MarketDataType)> tickerReqs =
            new ConcurrentDictionary<int, (int ContractId, int MarketDataType)>();

        public static IReadOnlyDictionary<int, (int ContractId, int MarketDataType)> TickerReqs => tickerReqs;

        public static void AddTickerReq(int tickerId, int contractId, int marketDataType)
        {
            // Indexer assignment overwrites, so reusing a ticker id replaces its earlier contract
            // and market data type instead of throwing.
            tickerReqs[tickerId] = (contractId, marketDataType);
        }

        public static void StopAll()
        {
            tickerReqs.Clear();
        }
    }
}

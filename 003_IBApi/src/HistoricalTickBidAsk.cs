using System.Runtime.InteropServices;

namespace IBApi
{
    [ComVisible(true)]
    public class HistoricalTickBidAsk
    {
        public long Time { [return: MarshalAs(UnmanagedType.I8)] get; }
        public TickAttribBidAsk TickAttribBidAsk { get; }
        public double PriceBid { get; }
        public double PriceAsk { get; }
        /// <summary>
        /// Both sizes are decimal in .NET yet cross COM as 64-bit integers, like Time.
        /// </summary>
        public decimal SizeBid { [return: MarshalAs(UnmanagedType.I8)] get; }
        public decimal SizeAsk { [return: MarshalAs(UnmanagedType.I8)] get; }
    }
}

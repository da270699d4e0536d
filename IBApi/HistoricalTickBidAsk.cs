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
        /// Both sizes are decimal in .NET and cross COM as DECIMALs, unlike Time.
        /// </summary>
        public decimal SizeBid { [return: MarshalAs(UnmanagedType.Struct)] get; }
        public decimal SizeAsk { [return: MarshalAs(UnmanagedType.Struct)] get; }
    }
}

using System.Runtime.InteropServices;

namespace IBApi
{
    [ComVisible(true)]
    public class HistoricalTickLast
    {
        public long Time { [return: MarshalAs(UnmanagedType.I8)] get; }
        public TickAttribLast TickAttribLast { get; }
        public double Price { get; }
        /// <summary>
        /// Decimal Size crosses COM as a DECIMAL, not as a 64-bit integer as Time does.
        /// </summary>
        public decimal Size { [return: MarshalAs(UnmanagedType.Struct)] get; }
        public string Exchange { get; }
        public string SpecialConditions { get; }
    }
}

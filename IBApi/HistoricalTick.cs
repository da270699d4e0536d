using System.Runtime.InteropServices;

namespace IBApi
{
    [ComVisible(true)]
    public class HistoricalTick
    {
        public long Time { [return: MarshalAs(UnmanagedType.I8)] get; }
        public double Price { get; }
        /// <summary>
        /// Size is decimal here and is marshalled to COM as a DECIMAL.
        /// </summary>
        public decimal Size { [return: MarshalAs(UnmanagedType.Struct)] get; }
    }
}

/*
 * Keeps one decimal cash balance in a static property and saves or loads it as invariant-culture
 * text in a file, so the file reads the same under any locale.
 */
using System.Globalization;
using System.IO;

namespace IBApi
{
    /// <summary>
    /// The cash balance, kept in saveddata/cashbalance.txt from one run to the next.
    /// </summary>
    public static class CashBalanceRepository
    {
        private const string FilePath = "saveddata/cashbalance.txt";

        public static decimal CashBalance { get; set; }

        public static void SaveCashBalance()
        {
            Directory.CreateDirectory(Path.GetDirectoryName(FilePath));
            File.WriteAllText(FilePath, CashBalance.ToString(CultureInfo.InvariantCulture));
        }

        public static void LoadCashBalance()
        {
            // With no file the balance keeps its current value, which is zero if nothing set it
            // earlier.
            if (File.Exists(FilePath))
                CashBalance = decimal.Parse(File.ReadAllText(FilePath), CultureInfo.InvariantCulture);
        }
    }
}

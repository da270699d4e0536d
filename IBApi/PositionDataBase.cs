using System;
using System.Globalization;
using System.IO;
using System.Text.Json;

namespace IBApi
{
    /// <summary>
    /// A history of data points, one line each: time, cash balance and positions as JSON.
    /// </summary>
    public static class PositionDataBase
    {
        private const string FilePath = "saveddata/portfolio/load/positiondb.txt";

        public static void AddPositionDataPoint()
        {
            Directory.CreateDirectory(Path.GetDirectoryName(FilePath));
            File.AppendAllText(FilePath, string.Format(CultureInfo.InvariantCulture, "{0:o} {1} {2}{3}",
                DateTime.UtcNow, CashBalanceRepository.CashBalance, JsonSerializer.Serialize(OptionChainManagement.Positions), Environment.NewLine));
        }
    }
}

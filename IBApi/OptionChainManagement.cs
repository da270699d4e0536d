using System.Collections.Generic;
using System.IO;
using System.Text.Json;

namespace IBApi
{
    /// <summary>
    /// The positions, quantity by contract id, kept as JSON in saveddata/portfolio/load/ from one
    /// run to the next.
    /// </summary>
    public static class OptionChainManagement
    {
        private const string FilePath = "saveddata/portfolio/load/positions.json";

        public static Dictionary<int, decimal> Positions { get; private set; } = new Dictionary<int, decimal>();

        public static void SavePositionsJson()
        {
            Directory.CreateDirectory(Path.GetDirectoryName(FilePath));
            File.WriteAllText(FilePath, JsonSerializer.Serialize(Positions));
        }

        public static void LoadPositionsJson()
        {
            if (File.Exists(FilePath))
                Positions = JsonSerializer.Deserialize<Dictionary<int, decimal>>(File.ReadAllText(FilePath));
        }
    }
}

/*
 * Holds an instrument's identifying fields as plain settable properties with no validation or
 * behavior, so any string left unassigned stays null and the numeric fields stay zero.
 */
namespace IBApi
{
    //! [contract]
    /// <summary>
    /// Describes an instrument; IBParamsList.AddParameter(Contract) writes these fields in order.
    /// </summary>
    public class Contract
    {
        /// <summary>
        /// Defaults to 0 when never assigned.
        /// </summary>
        public int ConId { get; set; }
        public string Symbol { get; set; }
        public string SecType { get; set; }
        public string LastTradeDateOrContractMonth { get; set; }
        public string Right { get; set; }
        public double Strike { get; set; }
        /// <summary>
        /// Stored as text, unlike Strike, so whatever string is set is kept unchanged.
        /// </summary>
        public string Multiplier { get; set; }
        public string Exchange { get; set; }
        public string PrimaryExch { get; set; }
        public string Currency { get; set; }
        public string LocalSymbol { get; set; }
        public string TradingClass { get; set; }
    }
    //! [contract]
}

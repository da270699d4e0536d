using System;
using System.Globalization;

namespace IBApi
{
    /// <summary>
    /// This condition type will check the margin cushion as a percentage (0-100.). When the condition is 
    /// set, any newly placed order will trigger the margin calculation algorithm in TWS.
    /// Important note: don't create new conditions repeatedly (on each tick for example), as it will cause 
    /// TWS to do many margin calculations and this may stop working.
    /// </summary>
    public class MarginCondition : OperatorCondition
    {
        protected override string Value
        {
            get { return Percent.ToString(CultureInfo.InvariantCulture); }
            // Throws on non-integer text; the 0-100 range is checked only in TryParse.
            set { Percent = int.Parse(value); }
        }

        /// <summary>
        /// The margin cushion percentage that constitutes a margin event.
        /// Valid values for margins: 0-100.
        /// </summary>
        public int Percent { get; set; }

        /// <summary>
        /// Human readable string representation of this condition
        /// </summary>
        /// <returns></returns>
        public override string ToString()
        {
            return CondPropOfString() + " is " + OpDirection() + " than " + Percent + "%";
        }

        protected override bool TryParse(string cond)
        {
            // Accepts only whole numbers from 0 to 100 inclusive; "30.5" or "101" give false.
            return int.TryParse(cond, out var p) && (p >= 0) && (p <= 100);
        }

        public MarginCondition()
        {
            // Type must be set here so that Serialize writes the margin condition code.
            Type = OrderConditionType.Margin;
        }
    }
}

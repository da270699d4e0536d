using System;
using System.IO;

namespace IBApi
{
    /// <summary>
    /// This order condition checks values that can be compared to a numeric value with >= or <=
    /// </summary>
    public abstract class OperatorCondition : OrderCondition
    {
        /// <summary>
        /// Should be implemented by subclasses as strings are parsed differently
        /// for the different condition types
        /// </summary>
        protected abstract string Value { get; set; }

        /// <summary>
        /// If true the condition will trigger if the references value is >=
        /// otherwise <=
        /// </summary>
        public bool IsMore { get; set; }

        /// <summary>
        /// "more" or "less", as IsMore says.
        /// </summary>
        protected string OpDirection()
        {
            return IsMore ? "more" : "less";
        }

        /// <summary>
        /// Human readable string representation of this condition
        /// </summary>
        /// <returns></returns>
        public override string ToString()
        {
            return CondPropOfString() + " is " + OpDirection() + " than " + Value;
        }
        public override bool Equals(object obj)
        {
            // Equality needs the same runtime type, conjunction, direction and Value.
            if (this == obj) return true;
            if (obj == null || GetType() != obj.GetType()) return false;
            var o = (OperatorCondition) obj;
            return IsConjunction == o.IsConjunction && IsMore == o.IsMore && Value == o.Value;
        }
        public override int GetHashCode()
        {
            var result = Value?.GetHashCode() ?? 0;
            // Combines Value's hash with IsMore, e.g. 5 and IsMore true give 86, so equal conditions
            // hash alike.
            result = 17 * result + (IsMore ? 1 : 0);
            return result;
        }

        public override void Deserialize(IDecoder inStream)
        {
            // Fields are read in the order Serialize writes them: type, conjunction, direction,
            // value.
            Type = (OrderConditionType)int.Parse(inStream.ReadString());
            // Any text other than "a" in any case reads as a disjunction; only an exact "1" sets
            // IsMore.
            IsConjunction = "a".Equals(inStream.ReadString(), StringComparison.OrdinalIgnoreCase);
            IsMore = "1".Equals(inStream.ReadString());
            Value = inStream.ReadString();
        }

        public override void Serialize(BinaryWriter outStream)
        {
            outStream.AddParameter((int)Type);
            // "a"/"o" mark and/or, and "1"/"0" mark direction, matching what Deserialize expects.
            outStream.AddParameter(IsConjunction ? "a" : "o");
            outStream.AddParameter(IsMore ? "1" : "0");
            outStream.AddParameter(Value);
        }
    }
}

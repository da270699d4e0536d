using System.IO;

namespace IBApi
{
    /// <summary>
    /// A condition attached to an order; Serialize writes it as fields and Deserialize reads them
    /// back in the same order.
    /// </summary>
    public abstract class OrderCondition
    {
        public OrderConditionType Type { get; protected set; }

        /// <summary>
        /// If true the condition is joined to the next one with "and", otherwise with "or".
        /// </summary>
        public bool IsConjunction { get; set; }

        /// <summary>
        /// The property that the condition checks, as a reader would name it.
        /// </summary>
        protected string CondPropOfString()
        {
            switch (Type)
            {
                case OrderConditionType.Margin:
                    return "the margin cushion percent";
                default:
                    return Type.ToString();
            }
        }

        protected abstract bool TryParse(string cond);

        public abstract void Serialize(BinaryWriter outStream);

        public abstract void Deserialize(IDecoder inStream);
    }
}

/*
 * Three plain data holders, each keeping values in private fields behind get/set properties with
 * no checks or logic. Each has an empty parameterless constructor, so a caller builds an instance
 * first and then assigns each property; unassigned numbers read as zero and unassigned text as
 * null.
 */
namespace TWSAPI_VBSample
{
    /// <summary>
    /// Pairs a request number with a text value; nothing ties the two together beyond sitting in
    /// the same object.
    /// </summary>
    class ReplaceFAEndEventArgs
    {
        private int _reqId;
        private string _text;

        // Constructor
        // ************************************************************
        public ReplaceFAEndEventArgs()
        {
        }

        // Properties
        // ************************************************************
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }

        public string text
        {
            get { return _text; }
            set { _text = value; }
        }
    }

    /// <summary>
    /// permId is a long while clientId and orderId are int, so only permId can hold a value beyond
    /// the int range.
    /// </summary>
    class OrderBoundEventArgs
    {
        private long _permId;
        private int _clientId;
        private int _orderId;

        // Constructor
        // ************************************************************
        public OrderBoundEventArgs()
        {
        }

        // Properties
        // ************************************************************
        public long permId
        {
            get { return _permId; }
            set { _permId = value; }
        }

        public int clientId
        {
            get { return _clientId; }
            set { _clientId = value; }
        }

        public int orderId
        {
            get { return _orderId; }
            set { _orderId = value; }
        }
    }

    /// <summary>
    /// time is stored as a long and midPoint as a double; neither is validated, so negative values
    /// or NaN are kept exactly as assigned.
    /// </summary>
    class TickByTickMidPointEventArgs
    {
        private int _reqId;
        private long _time;
        private double _midPoint;

        // Constructor
        // ************************************************************
        public TickByTickMidPointEventArgs()
        {
        }

        // Properties
        // ************************************************************
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }

        public long time
        {
            get { return _time; }
            set { _time = value; }
        }

        public double midPoint
        {
            get { return _midPoint; }
            set { _midPoint = value; }
        }
    }
}

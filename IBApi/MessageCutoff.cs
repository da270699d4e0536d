using System.Collections.Generic;

namespace IBApi
{
    public static class MessageCutoff
    {
        /// <summary>
        /// The cutoff value each outgoing message carries after its id.
        /// </summary>
        public static readonly IReadOnlyDictionary<OutgoingMessages, int> Criteria = new Dictionary<OutgoingMessages, int>
        {
            { OutgoingMessages.RequestOpenOrders, 21 },
            { OutgoingMessages.RequestExecutions, 22 },
            { OutgoingMessages.RequestCompletedOrders, 23 }
        };
    }
}

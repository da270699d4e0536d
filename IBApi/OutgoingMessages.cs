namespace IBApi
{
    /// <summary>
    /// Ids of the messages the client sends; each is the first field of its message.
    /// </summary>
    public enum OutgoingMessages
    {
        RequestOpenOrders = 1,
        RequestExecutions = 2,
        RequestCompletedOrders = 3
    }
}

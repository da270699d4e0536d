namespace IBApi
{
    /// <summary>
    /// Ids of the messages the server sends; each is the first field of its message.
    /// </summary>
    public enum IncomingMessages
    {
        Error = 1
    }
}

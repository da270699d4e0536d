namespace IBApi
{
    public interface IDecoder
    {
        /// <summary>
        /// Reads the next field of the message being decoded.
        /// </summary>
        string ReadString();
    }
}

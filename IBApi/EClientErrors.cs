namespace IBApi
{
    public static class EClientErrors
    {
        /// <summary>
        /// The id given with an error that belongs to no request.
        /// </summary>
        public const int NO_VALID_ID = -1;

        public static readonly (int Code, string Message) NOT_CONNECTED = (1, "Not connected");
    }
}

namespace IBApi
{
    public static class MinServerVer
    {
        /// <summary>
        /// From this server version on, a message id is followed by its cutoff field.
        /// </summary>
        public const int PROTOBUF = 20;
    }
}

using System;

namespace IBApi
{
    /// <summary>
    /// Receives what the client reports. The library's caller implements it and hands it to EClient.
    /// </summary>
    public interface EWrapper
    {
        void error(Exception e);

        void error(int id, int errorCode, string errorMsg);
    }
}

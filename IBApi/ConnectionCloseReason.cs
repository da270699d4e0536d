using System;
using System.Net.Sockets;

using IBApi.protobuf;

namespace IBApi
{
    /// <summary>
    /// Enum describing reason for connection close
    /// </summary>
    public enum ConnectionCloseReason
    { TLS_NEGOTIATION_FAILED, TLS_NO_OFFER, TLS_ERROR, SOCKET_WRAPPER_CREATION_FAILED, SOCKET_CREATION_FAILED, ANOTHER_CONNECTION_IN_PROGRESS}
}

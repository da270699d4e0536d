using System.Threading;

namespace IBApi
{
    /// <summary>
    /// Set by the decoder after each message that it hands on; a caller can wait on it.
    /// </summary>
    public class EReaderSignal
    {
        private readonly AutoResetEvent signal = new AutoResetEvent(false);

        public void issueSignal()
        {
            signal.Set();
        }

        public bool waitForSignal(int millisecondsTimeout)
        {
            return signal.WaitOne(millisecondsTimeout);
        }
    }
}

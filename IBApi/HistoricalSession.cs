/*
 * Exposes a session's start, end and reference dates as COM-visible, get-only strings.
 */
using System.Runtime.InteropServices;

namespace IBApi
{
    [ComVisible(true)]
    public class HistoricalSession
    {
        public string StartDateTime { get; }
        public string EndDateTime { get; }
        public string RefDate { get; }
    }
}

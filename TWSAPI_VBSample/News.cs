/*
 * Two mutable holders carry news data. One holds a full article's request id, type code and text.
 * The other holds a streamed headline with its ticker id, timestamp, provider code, article id and
 * extra data. Every property reads or writes its private field directly, with no checks or
 * conversions.
 */
namespace TWSAPI_VBSample
{
    /// <summary>
    /// A new instance holds 0 for both ints and null for articleText until a caller sets them.
    /// Nothing requires any property to be set before it is read.
    /// </summary>
    internal class NewsArticleEventArgs
    {
        private int _requestId;
        public int requestId
        {
            get { return _requestId; }
            set { _requestId = value; }
        }
        
        private int _articleType;
        public int articleType
        {
            get { return _articleType; }
            set { _articleType = value; }
        }
        
        private string _articleText;
        public string articleText
        {
            get { return _articleText; }
            set { _articleText = value; }
        }
    }
    
    internal class TickNewsEventArgs
    {
        private int _tickerId;
        public int tickerId
        {
            get { return _tickerId; }
            set { _tickerId = value; }
        }
        
        /// <summary>
        /// timeStamp is a long, so values above int.MaxValue (2147483647) fit without overflow. The
        /// class attaches no unit to the value.
        /// </summary>
        private long _timeStamp;
        public long timeStamp
        {
            get { return _timeStamp; }
            set { _timeStamp = value; }
        }
        
        private string _providerCode;
        public string providerCode
        {
            get { return _providerCode; }
            set { _providerCode = value; }
        }
        
        private string _articleId;
        public string articleId
        {
            get { return _articleId; }
            set { _articleId = value; }
        }
        
        private string _headline;
        public string headline
        {
            get { return _headline; }
            set { _headline = value; }
        }
        
        private string _extraData;
        public string extraData
        {
            get { return _extraData; }
            set { _extraData = value; }
        }
    }
}

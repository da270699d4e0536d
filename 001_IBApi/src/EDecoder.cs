using System.Collections.Generic;


using IBApi.protobuf;

namespace IBApi
{
    public partial class EDecoder
    {
        protected Dictionary<string,int> ErrorCodeMsgEndString = new Dictionary<string, int>();


        /// <summary>
        /// Run reads this to decide whether another ProcessInput pass is needed. A value of 0 means
        /// all appended input has been consumed.
        /// </summary>
        public int NumAddedInputSinceLastProcessed { get; private set; }

    }
}

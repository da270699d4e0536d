/*
 * Wraps a single apiData string in a settable property that does no validation.
 */
namespace TWSAPI_VBSample.AxTWSLib
{
    internal class _DTwsEvents_verifyMessageAPIEvent
    {
        private string _apiData;

        /// <summary>
        /// apiData stays null until it is first assigned.
        /// </summary>
        public _DTwsEvents_verifyMessageAPIEvent()
        {
        }

        public string apiData
        {
            get
            {
                return this._apiData;
            }
            set
            {
                this._apiData = value;
            }
        }
    }
}

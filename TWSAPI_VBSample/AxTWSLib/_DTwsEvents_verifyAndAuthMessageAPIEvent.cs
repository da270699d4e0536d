/*
 * Carries two strings, apiData and xyzChallenge, as settable properties that store and return
 * their values unchanged.
 */
namespace TWSAPI_VBSample.AxTWSLib
{
    internal class _DTwsEvents_verifyAndAuthMessageAPIEvent
    {
        private string _apiData;

        private string _xyzChallenge;

        /// <summary>
        /// Both strings start null and stay null until assigned; the setters accept any string,
        /// null or empty included.
        /// </summary>
        public _DTwsEvents_verifyAndAuthMessageAPIEvent()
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

        public string xyzChallenge
        {
            get
            {
                return this._xyzChallenge;
            }
            set
            {
                this._xyzChallenge = value;
            }
        }
    }
}

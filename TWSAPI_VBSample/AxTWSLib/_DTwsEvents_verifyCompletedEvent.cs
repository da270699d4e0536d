/*
 * Holds a success flag and an error text in the same shape as
 * _DTwsEvents_verifyAndAuthCompletedEvent, with each property reading and writing its own field.
 */
namespace TWSAPI_VBSample.AxTWSLib
{
    internal class _DTwsEvents_verifyCompletedEvent
    {
        private bool _isSuccessful;

        private string _errorText;

        /// <summary>
        /// The initial state is isSuccessful false with errorText null.
        /// </summary>
        public _DTwsEvents_verifyCompletedEvent()
        {
        }

        public bool isSuccessful
        {
            get
            {
                return this._isSuccessful;
            }
            set
            {
                this._isSuccessful = value;
            }
        }

        public string errorText
        {
            get
            {
                return this._errorText;
            }
            set
            {
                this._errorText = value;
            }
        }
    }
}

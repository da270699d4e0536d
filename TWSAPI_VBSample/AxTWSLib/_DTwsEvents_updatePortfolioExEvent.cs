/*
 * Holds the values of one portfolio update as plain settable properties: a contract, an integer
 * position, market price and value, average cost, unrealised and realised profit and loss, and an
 * account name. Each property reads and writes only its own backing field with no checks, so a
 * caller fills an instance and readers get back exactly what was stored.
 */
namespace TWSAPI_VBSample.AxTWSLib
{
    internal class _DTwsEvents_updatePortfolioExEvent
    {
        private IBApi.Contract _contract;

        private int _position;

        private double _marketPrice;

        private double _marketValue;

        private double _averageCost;

        private double _unrealisedPNL;

        private double _realisedPNL;

        private string _accountName;

        /// <summary>
        /// Leaves every field at its default until set: contract and accountName null, position 0,
        /// and each double 0.0.
        /// </summary>
        public _DTwsEvents_updatePortfolioExEvent()
        {
        }

        public IBApi.Contract contract
        {
            get
            {
                return this._contract;
            }
            set
            {
                this._contract = value;
            }
        }

        /// <summary>
        /// Position is an int, so a fractional quantity cannot be held here; any whole value,
        /// negative included, is stored unchanged.
        /// </summary>
        public int position
        {
            get
            {
                return this._position;
            }
            set
            {
                this._position = value;
            }
        }

        public double marketPrice
        {
            get
            {
                return this._marketPrice;
            }
            set
            {
                this._marketPrice = value;
            }
        }

        /// <summary>
        /// No relation between the figures is enforced; marketValue is not recomputed when
        /// marketPrice or position changes, and each must be set on its own.
        /// </summary>
        public double marketValue
        {
            get
            {
                return this._marketValue;
            }
            set
            {
                this._marketValue = value;
            }
        }

        public double averageCost
        {
            get
            {
                return this._averageCost;
            }
            set
            {
                this._averageCost = value;
            }
        }

        public double unrealisedPNL
        {
            get
            {
                return this._unrealisedPNL;
            }
            set
            {
                this._unrealisedPNL = value;
            }
        }

        public double realisedPNL
        {
            get
            {
                return this._realisedPNL;
            }
            set
            {
                this._realisedPNL = value;
            }
        }

        public string accountName
        {
            get
            {
                return this._accountName;
            }
            set
            {
                this._accountName = value;
            }
        }
    }
}

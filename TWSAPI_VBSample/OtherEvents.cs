/*
 * Mutable holders carry the values of many separate callbacks, such as errors, the current time,
 * historical and real-time bars, orders, executions, positions, scanner results, display groups
 * and list-style replies. Each class pairs every public property with a private field and a plain
 * get/set, with no constructor, validation or derived value. An unset int, long, double or decimal
 * therefore reads as 0, and an unset string, Array or IBApi object reads as null. The classes
 * share no state, have no base type in common and impose no call order. The using directive is
 * needed only for the System.Array properties.
 */
using System;

namespace TWSAPI_VBSample
{
    /// <summary>
    /// Holds a single long, so values above int.MaxValue (2147483647) fit without overflow. The
    /// class attaches no unit or epoch, so the reader must know how the writer encoded the value.
    /// </summary>
    internal class CurrentTimeEventArgs
    {
        private long _time;
        public long time
        {
            get { return _time; }
            set { _time = value; }
        }
    }
    
    internal class DeltaNeutralValidationEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        /// <summary>
        /// Stores whatever IBApi.DeltaNeutralContract value the setter receives, including null. No
        /// part of it is inspected here.
        /// </summary>
        private IBApi.DeltaNeutralContract _deltaNeutralContract;
        public IBApi.DeltaNeutralContract deltaNeutralContract
        {
            get { return _deltaNeutralContract; }
            set { _deltaNeutralContract = value; }
        }
    }
    
    internal class DisplayGroupListEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        /// <summary>
        /// groups is kept as one string, and any splitting into separate entries is left to the
        /// reader. An unset instance returns null rather than an empty string.
        /// </summary>
        private string _groups;
        public string groups
        {
            get { return _groups; }
            set { _groups = value; }
        }
    }
    
    internal class DisplayGroupUpdatedEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        /// <summary>
        /// contractInfo is one opaque string, stored without parsing or validation.
        /// </summary>
        private string _contractInfo;
        public string contractInfo
        {
            get { return _contractInfo; }
            set { _contractInfo = value; }
        }
    }
    
    /// <summary>
    /// Error data is stored as given. id, errorTime, errorCode and the two strings are independent,
    /// so nothing checks that errorCode matches errorMsg or that advancedOrderRejectJson is valid
    /// JSON.
    /// </summary>
    internal class ErrMsgEventArgs
    {
        private int _id;
        public int id
        {
            get { return _id; }
            set { _id = value; }
        }
        
        /// <summary>
        /// errorTime is a long and can hold values past int.MaxValue. 0 is also the default, so a
        /// reader cannot tell a real 0 from an unset time.
        /// </summary>
        private long _errorTime;
        public long errorTime
        {
            get { return _errorTime; }
            set { _errorTime = value; }
        }
        
        private int _errorCode;
        public int errorCode
        {
            get { return _errorCode; }
            set { _errorCode = value; }
        }
        
        private string _errorMsg;
        public string errorMsg
        {
            get { return _errorMsg; }
            set { _errorMsg = value; }
        }
        
        /// <summary>
        /// This string stays null unless a writer sets it. Readers that parse it should test for
        /// null and empty first.
        /// </summary>
        private string _advancedOrderRejectJson;
        public string advancedOrderRejectJson
        {
            get { return _advancedOrderRejectJson; }
            set { _advancedOrderRejectJson = value; }
        }
    }
    
    /// <summary>
    /// This class, PositionMultiEndEventArgs, ScannerDataEndEventArgs and
    /// SecurityDefinitionOptionParameterEndEventArgs hold nothing but one int reqId.
    /// </summary>
    internal class ExecDetailsEndEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
    }
    
    internal class ExecDetailsEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        /// <summary>
        /// contract and execution are independent references. Setting one does not touch the other,
        /// and either may be null if the writer skips it.
        /// </summary>
        private IBApi.Contract _contract;
        public IBApi.Contract contract
        {
            get { return _contract; }
            set { _contract = value; }
        }
        
        private IBApi.Execution _execution;
        public IBApi.Execution execution
        {
            get { return _execution; }
            set { _execution = value; }
        }
    }
    
    internal class FamilyCodesEventArgs
    {
        /// <summary>
        /// familyCodes is typed as System.Array, so elements come back as object and must be cast
        /// to whatever element type the writer used. Length is 0 for an empty array, and the
        /// property is null when unset.
        /// </summary>
        private Array _familyCodes;
        public Array familyCodes
        {
            get { return _familyCodes; }
            set { _familyCodes = value; }
        }
    }
    
    /// <summary>
    /// start and end are strings, not parsed dates, so their format is whatever the writer
    /// supplied. The class neither compares them nor checks that start precedes end.
    /// </summary>
    internal class HistoricalDataEndEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        private string _start;
        public string start
        {
            get { return _start; }
            set { _start = value; }
        }
        
        private string _end;
        public string end
        {
            get { return _end; }
            set { _end = value; }
        }
    }
    
    internal class HistoricalDataEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        /// <summary>
        /// date is a string rather than a DateTime, so no parsing or time zone handling happens
        /// here.
        /// </summary>
        private string _date;
        public string date
        {
            get { return _date; }
            set { _date = value; }
        }
        
        /// <summary>
        /// The four prices are independent doubles, and nothing enforces low &lt;= open &lt;= high
        /// or low &lt;= close &lt;= high. A bar with high 10.5 and low 11.0 is stored as given.
        /// </summary>
        private double _open;
        public double open
        {
            get { return _open; }
            set { _open = value; }
        }
        
        private double _high;
        public double high
        {
            get { return _high; }
            set { _high = value; }
        }
        
        private double _low;
        public double low
        {
            get { return _low; }
            set { _low = value; }
        }
        
        private double _close;
        public double close
        {
            get { return _close; }
            set { _close = value; }
        }
        
        /// <summary>
        /// volume and WAP use decimal while the prices use double. C# has no implicit conversion
        /// between the two, so comparing volume with a price needs an explicit cast. Decimal holds
        /// 0.1 exactly, whereas a double may carry binary rounding.
        /// </summary>
        private decimal _volume;
        public decimal volume
        {
            get { return _volume; }
            set { _volume = value; }
        }
        
        /// <summary>
        /// count keeps 0 when unset, which cannot be told apart from a real count of zero.
        /// </summary>
        private int _count;
        public int count
        {
            get { return _count; }
            set { _count = value; }
        }
        
        private decimal _WAP;
        public decimal WAP
        {
            get { return _WAP; }
            set { _WAP = value; }
        }
    }
    
    internal class ManagedAccountsEventArgs
    {
        /// <summary>
        /// accountsList arrives as one string, and splitting it into separate accounts is up to the
        /// reader.
        /// </summary>
        private string _accountsList;
        public string accountsList
        {
            get { return _accountsList; }
            set { _accountsList = value; }
        }
    }
    
    internal class MarketDataTypeEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        /// <summary>
        /// marketDataType is a raw int with no enum or range check, so any int, negative values
        /// included, is stored.
        /// </summary>
        private int _marketDataType;
        public int marketDataType
        {
            get { return _marketDataType; }
            set { _marketDataType = value; }
        }
    }

    internal class NewsProvidersEventArgs
    {
        /// <summary>
        /// Like familyCodes, this is an untyped Array whose elements a reader must cast.
        /// </summary>
        private Array _newsProviders;
        public Array newsProviders
        {
            get { return _newsProviders; }
            set { _newsProviders = value; }
        }
    }

    internal class MktDepthExchangesEventArgs
    {
        /// <summary>
        /// Another untyped Array. It is null when unset and Length 0 when empty.
        /// </summary>
        private Array _depthMktDataDescriptions;
        public Array depthMktDataDescriptions
        {
            get { return _depthMktDataDescriptions; }
            set { _depthMktDataDescriptions = value; }
        }
    }

    internal class NextValidIdEventArgs
    {
        /// <summary>
        /// The property is named Id with a capital I, unlike the lowercase names elsewhere, so
        /// references must match that case. It defaults to 0 like every other int here.
        /// </summary>
        private int _Id;
        public int Id
        {
            get { return _Id; }
            set { _Id = value; }
        }
    }

    internal class OpenOrderEventArgs
    {
        private int _orderId;
        public int orderId
        {
            get { return _orderId; }
            set { _orderId = value; }
        }
        
        /// <summary>
        /// contract, order and orderState are kept side by side with no link between them. A reader
        /// needing all three should check each for null.
        /// </summary>
        private IBApi.Contract _contract;
        public IBApi.Contract contract
        {
            get { return _contract; }
            set { _contract = value; }
        }
        
        private IBApi.Order _order;
        public IBApi.Order order
        {
            get { return _order; }
            set { _order = value; }
        }
        
        private IBApi.OrderState _orderState;
        public IBApi.OrderState orderState
        {
            get { return _orderState; }
            set { _orderState = value; }
        }
    }

    internal class OrderStatusEventArgs
    {
        private int _orderId;
        public int orderId
        {
            get { return _orderId; }
            set { _orderId = value; }
        }
        
        private string _status;
        public string status
        {
            get { return _status; }
            set { _status = value; }
        }
        
        /// <summary>
        /// filled and remaining are separate decimals, so their sum is not tied to any total. For
        /// example, 30 filled and 70 remaining are kept as given even if another source reports a
        /// different size.
        /// </summary>
        private decimal _filled;
        public decimal filled
        {
            get { return _filled; }
            set { _filled = value; }
        }
        
        private decimal _remaining;
        public decimal remaining
        {
            get { return _remaining; }
            set { _remaining = value; }
        }
        
        private double _avgFillPrice;
        public double avgFillPrice
        {
            get { return _avgFillPrice; }
            set { _avgFillPrice = value; }
        }
        
        /// <summary>
        /// permId is a long while orderId, parentId and clientId are ints, so only permId can hold
        /// values above 2147483647.
        /// </summary>
        private long _permId;
        public long permId
        {
            get { return _permId; }
            set { _permId = value; }
        }
        
        private int _parentId;
        public int parentId
        {
            get { return _parentId; }
            set { _parentId = value; }
        }
        
        private double _lastFillPrice;
        public double lastFillPrice
        {
            get { return _lastFillPrice; }
            set { _lastFillPrice = value; }
        }
        
        private int _clientId;
        public int clientId
        {
            get { return _clientId; }
            set { _clientId = value; }
        }
        
        /// <summary>
        /// whyHeld is null unless set. null and an empty string are distinct values a reader may
        /// see.
        /// </summary>
        private string _whyHeld;
        public string whyHeld
        {
            get { return _whyHeld; }
            set { _whyHeld = value; }
        }
        
        private double _mktCapPrice;
        public double mktCapPrice
        {
            get { return _mktCapPrice; }
            set { _mktCapPrice = value; }
        }
    }

    internal class PositionEventArgs
    {
        private string _account;
        public string account
        {
            get { return _account; }
            set { _account = value; }
        }
        
        private IBApi.Contract _contract;
        public IBApi.Contract contract
        {
            get { return _contract; }
            set { _contract = value; }
        }
        
        /// <summary>
        /// pos is a decimal, so a fractional quantity such as 0.5 is stored exactly. avgCost is a
        /// double and may carry rounding.
        /// </summary>
        private decimal _pos;
        public decimal pos
        {
            get { return _pos; }
            set { _pos = value; }
        }
        
        private double _avgCost;
        public double avgCost
        {
            get { return _avgCost; }
            set { _avgCost = value; }
        }
    }

    internal class PositionMultiEndEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
    }

    /// <summary>
    /// Carries the same account, contract, pos and avgCost values as PositionEventArgs, plus reqId
    /// and modelCode. The two classes share no base type, so code handling both must read each one
    /// separately.
    /// </summary>
    internal class PositionMultiEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        private string _account;
        public string account
        {
            get { return _account; }
            set { _account = value; }
        }
        
        private string _modelCode;
        public string modelCode
        {
            get { return _modelCode; }
            set { _modelCode = value; }
        }
        
        private IBApi.Contract _contract;
        public IBApi.Contract contract
        {
            get { return _contract; }
            set { _contract = value; }
        }
        
        private decimal _pos;
        public decimal pos
        {
            get { return _pos; }
            set { _pos = value; }
        }
        
        private double _avgCost;
        public double avgCost
        {
            get { return _avgCost; }
            set { _avgCost = value; }
        }
    }

    /// <summary>
    /// Has the same price, volume, WAP and count fields as HistoricalDataEventArgs, except that
    /// time is a long instead of a date string. The two classes are unrelated types and cannot be
    /// passed for one another.
    /// </summary>
    internal class RealtimeBarEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        private long _time;
        public long time
        {
            get { return _time; }
            set { _time = value; }
        }
        
        private double _open;
        public double open
        {
            get { return _open; }
            set { _open = value; }
        }
        
        private double _high;
        public double high
        {
            get { return _high; }
            set { _high = value; }
        }
        
        private double _low;
        public double low
        {
            get { return _low; }
            set { _low = value; }
        }
        
        private double _close;
        public double close
        {
            get { return _close; }
            set { _close = value; }
        }
        
        private decimal _volume;
        public decimal volume
        {
            get { return _volume; }
            set { _volume = value; }
        }
        
        private decimal _WAP;
        public decimal WAP
        {
            get { return _WAP; }
            set { _WAP = value; }
        }
        
        private int _count;
        public int count
        {
            get { return _count; }
            set { _count = value; }
        }
    }

    internal class ReceiveFAEventArgs
    {
        /// <summary>
        /// faDataType is an unchecked int and faXmlData an unparsed string, so malformed XML is
        /// only detected by whoever parses it.
        /// </summary>
        private int _faDataType;
        public int faDataType
        {
            get { return _faDataType; }
            set { _faDataType = value; }
        }
        
        private string _faXmlData;
        public string faXmlData
        {
            get { return _faXmlData; }
            set { _faXmlData = value; }
        }
    }

    internal class ScannerDataEndEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
    }

    internal class ScannerDataEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
        
        /// <summary>
        /// rank is an int with no range check, so duplicate or negative ranks are stored as given.
        /// </summary>
        private int _rank;
        public int rank
        {
            get { return _rank; }
            set { _rank = value; }
        }
        
        private IBApi.ContractDetails _contractDetails;
        public IBApi.ContractDetails contractDetails
        {
            get { return _contractDetails; }
            set { _contractDetails = value; }
        }
        
        /// <summary>
        /// distance, benchmark, projection and legsStr are plain strings stored without parsing or
        /// trimming.
        /// </summary>
        private string _distance;
        public string distance
        {
            get { return _distance; }
            set { _distance = value; }
        }
        
        private string _benchmark;
        public string benchmark
        {
            get { return _benchmark; }
            set { _benchmark = value; }
        }
        
        private string _projection;
        public string projection
        {
            get { return _projection; }
            set { _projection = value; }
        }
        
        private string _legsStr;
        public string legsStr
        {
            get { return _legsStr; }
            set { _legsStr = value; }
        }
    }

    internal class ScannerParametersEventArgs
    {
        /// <summary>
        /// xml is kept as one unparsed string. It is null until set.
        /// </summary>
        private string _xml;
        public string xml
        {
            get { return _xml; }
            set { _xml = value; }
        }
    }

    /// <summary>
    /// Holds only a reqId, like the other end classes, and carries no data besides that int.
    /// </summary>
    internal class SecurityDefinitionOptionParameterEndEventArgs
    {
        private int _reqId;
        public int reqId
        {
            get { return _reqId; }
            set { _reqId = value; }
        }
    }
}

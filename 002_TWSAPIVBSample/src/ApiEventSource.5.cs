using IBApi;

namespace TWSAPI_VBSample
{
    partial class ApiEventSource : EWrapper
    {
        /// <summary>
        /// Each event field stays null until a handler subscribes, so any code that raises one must
        /// check for null first or call it with ?.Invoke.
        /// </summary>
        public event OpenOrderProtoBufEventHandler OpenOrderProtoBuf;
        public event OpenOrdersEndProtoBufEventHandler OpenOrdersEndProtoBuf;
        public event ErrorMessageProtoBufEventHandler ErrorMessageProtoBuf;
        public event ExecutionDetailsProtoBufEventHandler ExecutionDetailsProtoBuf;
        public event ExecutionDetailsEndProtoBufEventHandler ExecutionDetailsEndProtoBuf;
        public event CompletedOrderProtoBufEventHandler CompletedOrderProtoBuf;
        public event CompletedOrdersEndProtoBufEventHandler CompletedOrdersEndProtoBuf;
        public event OrderBoundProtoBufEventHandler OrderBoundProtoBuf;
        /// <summary>
        /// Bond contract details arrive on their own event, so a screen that lists every contract
        /// detail must subscribe to both this and BondContractDataProtoBuf.
        /// </summary>
        public event ContractDataProtoBufEventHandler ContractDataProtoBuf;
        public event BondContractDataProtoBufEventHandler BondContractDataProtoBuf;
        public event ContractDataEndProtoBufEventHandler ContractDataEndProtoBuf;
        public event TickPriceProtoBufEventHandler TickPriceProtoBuf;
        public event TickSizeProtoBufEventHandler TickSizeProtoBuf;
        public event TickOptionComputationProtoBufEventHandler TickOptionComputationProtoBuf;
        public event TickGenericProtoBufEventHandler TickGenericProtoBuf;
        public event TickStringProtoBufEventHandler TickStringProtoBuf;
        public event TickSnapshotEndProtoBufEventHandler TickSnapshotEndProtoBuf;
        /// <summary>
        /// Depth updates come through two separate events, so a depth screen must handle both
        /// UpdateMarketDepthProtoBuf and UpdateMarketDepthL2ProtoBuf.
        /// </summary>
        public event UpdateMarketDepthProtoBufEventHandler UpdateMarketDepthProtoBuf;
        public event UpdateMarketDepthL2ProtoBufEventHandler UpdateMarketDepthL2ProtoBuf;
        public event MarketDataTypeProtoBufEventHandler MarketDataTypeProtoBuf;
        public event TickReqParamsProtoBufEventHandler TickReqParamsProtoBuf;
    }
}

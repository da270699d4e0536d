/*
 * Declares the protobuf versions of the class's contract, market-data and account events, each
 * typed by its own handler delegate. Each is a field-like nullable event, so it stays null until a
 * handler is attached, and any code that raises one must check for null or use the ?.Invoke form.
 */
using IBApi;
using Google.Protobuf;

namespace TWSAPI_VBSample;

internal partial class ApiEventSource : EWrapper
{
    // ==================== PROTOBUF EVENTS ====================

    public event BondContractDataProtoBufEventHandler? BondContractDataProtoBuf;
    public event ContractDataEndProtoBufEventHandler? ContractDataEndProtoBuf;
    /// <summary>
    /// Market-data events follow: prices, sizes, option computations, generic and string ticks,
    /// snapshot end, depth updates, data type and tick parameters.
    /// </summary>
    public event TickPriceProtoBufEventHandler? TickPriceProtoBuf;
    public event TickSizeProtoBufEventHandler? TickSizeProtoBuf;
    public event TickOptionComputationProtoBufEventHandler? TickOptionComputationProtoBuf;
    public event TickGenericProtoBufEventHandler? TickGenericProtoBuf;
    public event TickStringProtoBufEventHandler? TickStringProtoBuf;
    public event TickSnapshotEndProtoBufEventHandler? TickSnapshotEndProtoBuf;
    public event UpdateMarketDepthProtoBufEventHandler? UpdateMarketDepthProtoBuf;
    public event UpdateMarketDepthL2ProtoBufEventHandler? UpdateMarketDepthL2ProtoBuf;
    public event MarketDataTypeProtoBufEventHandler? MarketDataTypeProtoBuf;
    public event TickReqParamsProtoBufEventHandler? TickReqParamsProtoBuf;
    /// <summary>
    /// Account, portfolio, position and account-summary events; a subscriber may attach any subset,
    /// and the rest stay null.
    /// </summary>
    public event UpdateAccountValueProtoBufEventHandler? UpdateAccountValueProtoBuf;
    public event UpdatePortfolioProtoBufEventHandler? UpdatePortfolioProtoBuf;
    public event UpdateAccountTimeProtoBufEventHandler? UpdateAccountTimeProtoBuf;
    public event AccountDataEndProtoBufEventHandler? AccountDataEndProtoBuf;
    public event ManagedAccountsProtoBufEventHandler? ManagedAccountsProtoBuf;
    public event PositionProtoBufEventHandler? PositionProtoBuf;
    public event PositionEndProtoBufEventHandler? PositionEndProtoBuf;
    public event AccountSummaryProtoBufEventHandler? AccountSummaryProtoBuf;
}

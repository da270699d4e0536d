' Declares events on a partial class that implements IBApi.EWrapper, each carrying one message
' object from the imported IBApi.protobuf namespace. Handlers attach through AddHandler or a
' WithEvents field, and raising an event calls them in the order they were added.
Imports IBApi.protobuf

Namespace TWSAPI_VBSample

    Partial Friend Class ApiEventSource
        Implements IBApi.EWrapper
        ''' <summary>
        ''' The import above lets these message types appear without the IBApi.protobuf prefix.
        ''' </summary>
        Public Event TickSnapshotEndProtoBuf(data As TickSnapshotEndProto)
        Public Event UpdateMarketDepthProtoBuf(data As MarketDepthProto)
        Public Event UpdateMarketDepthL2ProtoBuf(data As MarketDepthL2Proto)
        Public Event MarketDataTypeProtoBuf(data As MarketDataTypeProto)
        Public Event TickReqParamsProtoBuf(data As TickReqParamsProto)
        Public Event UpdateAccountValueProtoBuf(data As AccountValueProto)
        Public Event UpdatePortfolioProtoBuf(data As PortfolioValueProto)
        ''' <summary>
        ''' Unlike its neighbours, this argument type has no Proto suffix.
        ''' </summary>
        Public Event UpdateAccountTimeProtoBuf(data As AccountUpdateTime)
        Public Event AccountDataEndProtoBuf(data As AccountDataEndProto)
        Public Event ManagedAccountsProtoBuf(data As ManagedAccountsProto)
        Public Event PositionProtoBuf(data As PositionProto)
        Public Event PositionEndProtoBuf(data As PositionEndProto)
        Public Event AccountSummaryProtoBuf(data As AccountSummaryProto)
        Public Event AccountSummaryEndProtoBuf(data As AccountSummaryEndProto)
        Public Event PositionMultiProtoBuf(data As PositionMultiProto)
        Public Event PositionMultiEndProtoBuf(data As PositionMultiEndProto)
        Public Event AccountUpdateMultiProtoBuf(data As AccountUpdateMultiProto)
        Public Event AccountUpdateMultiEndProtoBuf(data As AccountUpdateMultiEndProto)
        Public Event HistoricalDataProtoBuf(data As HistoricalDataProto)
        Public Event HistoricalDataUpdateProtoBuf(data As HistoricalDataUpdateProto)
        ''' <summary>
        ''' With no delegate type given, VB generates a delegate for each event, so each handler
        ''' must take exactly one parameter of the matching message type.
        ''' </summary>
        Public Event HistoricalDataEndProtoBuf(data As HistoricalDataEndProto)
    End Class

End Namespace

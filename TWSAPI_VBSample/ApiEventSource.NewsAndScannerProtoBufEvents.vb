' Declares public events for protobuf variants of news, WSH, scanner, fundamentals, PnL, FA,
' commission, schedule, reroute, option-parameter, soft-dollar and family-code messages. Each
' event takes its signature from its own delegate type, and listeners subscribe to each event
' separately. Because the class is Partial, these declarations merge with the other parts of
' ApiEventSource, and the combined class must implement every EWrapper member.
Imports IBApi

'client class to handle EWrapper and wrap it into the EventSource
Namespace TWSAPI_VBSample
Partial Friend Class ApiEventSource
	Implements EWrapper
    ''' <summary>
    ''' Raising any of these events with RaiseEvent while no handler is attached does nothing, so
    ''' subscribers need to attach only to the events they use.
    ''' </summary>
    Public Event HistoricalNewsProtoBuf As HistoricalNewsProtoBufEventHandler
	Public Event HistoricalNewsEndProtoBuf As HistoricalNewsEndProtoBufEventHandler
	Public Event WshMetaDataProtoBuf As WshMetaDataProtoBufEventHandler
	Public Event WshEventDataProtoBuf As WshEventDataProtoBufEventHandler
	Public Event TickNewsProtoBuf As TickNewsProtoBufEventHandler
	Public Event ScannerParametersProtoBuf As ScannerParametersProtoBufEventHandler
	Public Event ScannerDataProtoBuf As ScannerDataProtoBufEventHandler
	Public Event FundamentalsDataProtoBuf As FundamentalsDataProtoBufEventHandler
	Public Event PnLProtoBuf As PnLProtoBufEventHandler
	Public Event PnLSingleProtoBuf As PnLSingleProtoBufEventHandler
	Public Event ReceiveFAProtoBuf As ReceiveFAProtoBufEventHandler
	Public Event ReplaceFAEndProtoBuf As ReplaceFAEndProtoBufEventHandler
	Public Event CommissionAndFeesReportProtoBuf As CommissionAndFeesReportProtoBufEventHandler
	Public Event HistoricalScheduleProtoBuf As HistoricalScheduleProtoBufEventHandler
	Public Event RerouteMarketDataRequestProtoBuf As RerouteMarketDataRequestProtoBufEventHandler
	Public Event RerouteMarketDepthRequestProtoBuf As RerouteMarketDepthRequestProtoBufEventHandler
	Public Event SecDefOptParameterProtoBuf As SecDefOptParameterProtoBufEventHandler
	Public Event SecDefOptParameterEndProtoBuf As SecDefOptParameterEndProtoBufEventHandler
	Public Event SoftDollarTiersProtoBuf As SoftDollarTiersProtoBufEventHandler
	Public Event FamilyCodesProtoBuf As FamilyCodesProtoBufEventHandler
End Class
End Namespace

' Declares public events on the partial event source that implements the IBApi.EWrapper callback
' interface, one per protobuf-form message, so subscribers can attach handlers with AddHandler or
' WithEvents.
Namespace TWSAPI_VBSample
Partial Friend Class ApiEventSource
    Implements IBApi.EWrapper

    ''' <summary>
    ''' RaiseEvent on any of these events does nothing when no handler is attached.
    ''' </summary>
    Public Event SymbolSamplesProtoBuf As SymbolSamplesProtoBufEventHandler
    Public Event SmartComponentsProtoBuf As SmartComponentsProtoBufEventHandler
    Public Event MarketRuleProtoBuf As MarketRuleProtoBufEventHandler
    Public Event UserInfoProtoBuf As UserInfoProtoBufEventHandler
    Public Event NextValidIdProtoBuf As NextValidIdProtoBufEventHandler
    Public Event CurrentTimeProtoBuf As CurrentTimeProtoBufEventHandler
    ''' <summary>
    ''' This is separate from CurrentTimeProtoBuf, so handlers for the two time events subscribe
    ''' independently.
    ''' </summary>
    Public Event CurrentTimeInMillisProtoBuf As CurrentTimeInMillisProtoBufEventHandler
    Public Event VerifyMessageApiProtoBuf As VerifyMessageApiProtoBufEventHandler
    Public Event VerifyCompletedProtoBuf As VerifyCompletedProtoBufEventHandler
    Public Event DisplayGroupListProtoBuf As DisplayGroupListProtoBufEventHandler
End Class
End Namespace

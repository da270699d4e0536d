' Holds one settable property that carries an IBApi protobuf FundamentalsData message.
Namespace TWSAPI_VBSample
Class FundamentalsDataProtoBufEventArgs
    Public Property fundamentalsDataProto As IBApi.protobuf.FundamentalsData

End Class
End Namespace

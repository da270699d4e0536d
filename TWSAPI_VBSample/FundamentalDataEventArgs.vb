' Holds a request id and a fundamental data string as two settable properties.
Namespace TWSAPI_VBSample
Class FundamentalDataEventArgs
    Public Property reqId As Integer
    Public Property data As String
End Class
End Namespace

' Holds one IBApi.CommissionReport in a read-write property backed by a private field, with no
' validation on get or set.
Namespace TWSAPI_VBSample
Class CommissionReportEventArgs

    Private _commissionReport As IBApi.CommissionReport

    Public Property commissionReport As IBApi.CommissionReport
        Get
            Return _commissionReport
        End Get
        Set(value As IBApi.CommissionReport)
            _commissionReport = value
        End Set
    End Property
End Class
End Namespace

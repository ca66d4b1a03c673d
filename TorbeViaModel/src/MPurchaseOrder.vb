''' <summary>
''' Purchase order states. FinishStatus values are the s_StateFinishID codes written by
''' DALLS_PurchaseOrder.UpdateStateFinish (0 short, 1 full, 2 over); any other code leaves the
''' order unfinished with -1.
''' </summary>
Public Class MPurchaseOrder
    Public Enum FinishStatus
        isNotFinish = -1
    End Enum
End Class

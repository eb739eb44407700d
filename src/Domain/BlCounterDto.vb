Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>The partial-payment counters of the session's counter (picked by BillingParamDto.Cn_Code).</summary>
    Public Class BlCounterDto
        Public Property Bcc_Partialpay_Opcounter As String
        Public Property Bcc_Partialpay_Ipcounter As String
    End Class
End Namespace

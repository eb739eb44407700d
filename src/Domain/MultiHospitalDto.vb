Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>The multi-hospital settings of the session's hospital (picked by BillingParamDto.Mh_Code).</summary>
    Public Class MultiHospitalDto
        Public Property Mhc_Printlonglogo As String
        Public Property Laboutlet As String
        Public Property Radoutlet As String
        Public Property Mhc_Retassamebilltype As String
        Public Property Mhc_Blpartialpay As String
        Public Property Mhc_Billingprocroom As String
    End Class
End Namespace

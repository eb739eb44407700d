Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>The hospital settings of the session's hospital (picked by BillingParamDto.Mh_Code).</summary>
    Public Class HospitalDto
        Public Property Hoc_Nonptdefault_Ptcode As String
        Public Property Hoc_Hmsweblinkpath As String
        Public Property Hoc_Cinnumber As String
        Public Property Hoc_Autopackagebillapproval As String
    End Class
End Namespace

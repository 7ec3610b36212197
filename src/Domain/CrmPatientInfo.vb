Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>What the CRM pages show of a patient.</summary>
    Public Class CrmPatientInfo
        Public Property PtId As String
        Public Property PtName As String
        Public Property PtGender As String
        Public Property PtAge As String
    End Class

End Namespace

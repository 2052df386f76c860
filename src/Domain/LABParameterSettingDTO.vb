Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>The lab's parameter settings: whether the work list and the sample number are used ("Y"/"N").</summary>
    Public Class LABParameterSettingDTO
        Public Property WorkListRequired As String
        Public Property SCRequired As String
    End Class
End Namespace

Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' One settings pair passed in a list to UpdateEclaimSettings.
    ''' </summary>
    Public Class EclaimSettingsDto
        Public Property PARAMID As String
        Public Property PARAMVALUE As String
    End Class
End Namespace

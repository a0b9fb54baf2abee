Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' The hospital's settings that the PACS viewer link is made from.
    ''' </summary>
    Public Class HospitalSettingsDto
        Public Property EnablePACSButton As Boolean
        Public Property PacsLink As String = ""
        Public Property PacsLinkFormat As String = ""
        Public Property PacsUserName As String = ""
        Public Property PacsPassword As String = ""
    End Class
End Namespace

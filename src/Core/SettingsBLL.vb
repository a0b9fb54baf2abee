Imports Cylaza.Sysatro.CAS.Domain

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' Reads the hospital's settings through ClassDbFunctions into a new HospitalSettingsDto;
    ''' nothing is cached, so each call queries the database again.
    ''' </summary>
    Public Class SettingsBLL

        ''' <summary>
        ''' The hospital's settings, from the one row of HOSPITAL_SETTINGS. With no row, PACS is off.
        ''' </summary>
        Public Function GetHospitalSettings() As HospitalSettingsDto
            Dim settings As New HospitalSettingsDto
            Dim dtSettings As DataTable = New ClassDbFunctions().GetDataTable(
                "SELECT ENABLE_PACS_BUTTON, PACS_LINK, PACS_LINK_FORMAT, PACS_USERNAME, PACS_PASSWORD FROM HOSPITAL_SETTINGS LIMIT 1")
            If dtSettings.Rows.Count > 0 Then
                Dim row As DataRow = dtSettings.Rows(0)
                ' A nonzero number becomes True, but a NULL would make Convert.ToBoolean throw;
                ' Convert.ToString below turns NULL into an empty string, which matches the DTO's
                ' defaults.
                settings.EnablePACSButton = Convert.ToBoolean(row("ENABLE_PACS_BUTTON"))
                settings.PacsLink = Convert.ToString(row("PACS_LINK"))
                settings.PacsLinkFormat = Convert.ToString(row("PACS_LINK_FORMAT"))
                settings.PacsUserName = Convert.ToString(row("PACS_USERNAME"))
                settings.PacsPassword = Convert.ToString(row("PACS_PASSWORD"))
            End If
            Return settings
        End Function
    End Class
End Namespace

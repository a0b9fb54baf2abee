Imports Mono.Data.Sqlite

Namespace Cylaza.Sysatro.CAS.Core
    Public Class RadiologyResultBLL

        ''' <summary>
        ''' The radiology orders that match every filter that is not empty, newest request first.
        ''' Patient #, gender (the list's text, "Male" or "Female") and status (the list's code)
        ''' match exactly; name, mobile, nationality and doctor match a part. The page doubles the
        ''' quotes in name and mobile for SQL text, so they are undoubled for the parameters.
        ''' </summary>
        Public Function GetResultView(ByVal patientNo As String, ByVal patientName As String, ByVal mobileNo As String, ByVal gender As String,
                                      ByVal nationality As String, ByVal doctor As String, ByVal status As String) As DataTable
            Dim conditions As New List(Of String)
            Dim parameters As New List(Of SqliteParameter)
            Dim addFilter = Sub(condition As String, name As String, value As String)
                                If value <> "" Then
                                    conditions.Add(condition)
                                    parameters.Add(New SqliteParameter(name, value))
                                End If
                            End Sub
            addFilter("O.PT_NO = @patientNo", "@patientNo", patientNo)
            addFilter("P.PT_NAME LIKE '%' || @patientName || '%'", "@patientName", patientName.Replace("''", "'"))
            addFilter("P.PTC_MOBILE LIKE '%' || @mobileNo || '%'", "@mobileNo", mobileNo.Replace("''", "'"))
            addFilter("P.PT_GENDER = @gender", "@gender", gender)
            addFilter("P.PT_NATIONALITY LIKE '%' || @nationality || '%'", "@nationality", nationality)
            addFilter("O.DOC_NAME LIKE '%' || @doctor || '%'", "@doctor", doctor)
            addFilter("O.STATUS_CODE = @status", "@status", status)

            Dim sql As String = "SELECT O.ORD_NO, O.PT_NO, P.PT_NAME, P.PTC_HOSADD1, P.PTC_MOBILE, O.REQ_DATE, O.PDC_DESC, S.STATUS_DESC AS ORD_STATUS," &
                " O.MSG_DATE, O.REQ_STATUS, O.VSC_SLNO, O.ADM_DATE, O.IP_NO, O.PD_CODE, O.DOC_NAME" &
                " FROM RADIOLOGY_ORDER O JOIN PATIENT P ON P.PT_NO = O.PT_NO LEFT JOIN ORDER_STATUS S ON S.STATUS_CODE = O.STATUS_CODE"
            If conditions.Count > 0 Then
                sql &= " WHERE " & String.Join(" AND ", conditions)
            End If
            sql &= " ORDER BY O.REQ_DATE DESC, O.ORD_NO DESC"
            Return New ClassDbFunctions().GetDataTable(sql, parameters.ToArray())
        End Function
    End Class
End Namespace

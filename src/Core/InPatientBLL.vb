' Returns one in-patient's sex and age, with the interval from DOB to today split into whole
' years, months and days. A child aged 2 years, 3 months and 10 days gives 2, 3 and 10, and an
' unknown IP_NO gives an empty table.
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    Public Class InPatientBLL
        Public Function GetInPatientInfo(ByVal IpNo As String) As DataTable
            Dim cmd As New NpgsqlCommand("SELECT SEX, EXTRACT(YEAR FROM AGE(CURRENT_DATE, DOB))::INT AS YEARAGE, " &
                "EXTRACT(MONTH FROM AGE(CURRENT_DATE, DOB))::INT AS MONTHAGE, EXTRACT(DAY FROM AGE(CURRENT_DATE, DOB))::INT AS DAYAGE " &
                "FROM INPATIENT WHERE IP_NO = @IP_NO")
            cmd.Parameters.AddWithValue("IP_NO", IpNo)
            Return GetDataTable(cmd)
        End Function
    End Class
End Namespace

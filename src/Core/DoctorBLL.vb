' Lists doctors sorted by name, filtered by optional user, doctor and department codes. A filter
' is skipped when its value is empty, and Nothing is turned into "" first, so UserCode "U1" with
' the others Nothing returns every doctor whose US_CODE is U1.
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    Public Class DoctorBLL
        Public Function GetUserWiseDoctors(ByVal UserCode As String, ByVal DoCode As String, ByVal DeptCode As String) As DataTable
            Dim cmd As New NpgsqlCommand("SELECT DO_CODE, DO_NAME, US_CODE, DEPT_CODE FROM DOCTOR " &
                "WHERE (@US_CODE = '' OR US_CODE = @US_CODE) AND (@DO_CODE = '' OR DO_CODE = @DO_CODE) " &
                "AND (@DEPT_CODE = '' OR DEPT_CODE = @DEPT_CODE) ORDER BY DO_NAME")
            cmd.Parameters.AddWithValue("US_CODE", If(UserCode, ""))
            cmd.Parameters.AddWithValue("DO_CODE", If(DoCode, ""))
            cmd.Parameters.AddWithValue("DEPT_CODE", If(DeptCode, ""))
            Return GetDataTable(cmd)
        End Function
    End Class
End Namespace

' Reads and writes rows of the paediatric nutrition assessment table through the shared
' data-access helpers. A lookup picks a patient's rows either by visit number or, when that is
' empty, by in-patient number. Save and update share one builder that turns the DTO into
' parameters named exactly as the columns. ColumnNames reads those names back to write the INSERT
' lists or the UPDATE SET list, so the SQL and the parameters always match. Both writes count as
' successful when at least one row is affected.
Imports Npgsql
Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    Public Class DTNutritionAssesPaediatricsBLL
        Public Function GetNutritionaAssessments(ByVal IpNo As String, ByVal PtNo As String, ByVal VscSlno As String) As DataTable
            ' A non-empty VscSlno matches on VSC_SLNO alone, and an empty one falls back to IP_NO.
            ' For example, PtNo "P1" with VscSlno "" and IpNo "IP7" returns P1's rows with IP_NO
            ' IP7, while VscSlno "V1" returns P1's rows for that visit whatever their IP_NO. Rows
            ' come highest DNC_CODE first.
            Dim cmd As New NpgsqlCommand("SELECT * FROM DT_NUTRITIONASSESPAEDIA WHERE PT_NO = @PT_NO " &
                "AND (VSC_SLNO = @VSC_SLNO OR (@VSC_SLNO = '' AND IP_NO = @IP_NO)) ORDER BY DNC_CODE DESC")
            cmd.Parameters.AddWithValue("PT_NO", PtNo)
            cmd.Parameters.AddWithValue("IP_NO", IpNo)
            cmd.Parameters.AddWithValue("VSC_SLNO", VscSlno)
            Return GetDataTable(cmd)
        End Function

        Public Function SaveNutritionAssessmentPaediatrics(ByVal dto As DTNutritionAssesPaediatricsDto) As Boolean
            Dim cmd As NpgsqlCommand = NewAssessmentCommand(dto)
            ' Names come out in the order the builder added them, so the column list and the value
            ' list line up: PT_NO, IP_NO gives "(PT_NO, IP_NO) VALUES (@PT_NO, @IP_NO)". DNC_CODE
            ' is not among them, so an insert never sets it.
            Dim columns As String() = ColumnNames(cmd)
            cmd.CommandText = "INSERT INTO DT_NUTRITIONASSESPAEDIA (" & String.Join(", ", columns) & ") VALUES (@" & String.Join(", @", columns) & ")"
            Return ExecuteNonQuery(cmd) > 0
        End Function

        Public Function UpdateNutritionAssessmentPaediatrics(ByVal dto As DTNutritionAssesPaediatricsDto) As Boolean
            Dim cmd As NpgsqlCommand = NewAssessmentCommand(dto)
            ' Each column becomes "COLUMN = @COLUMN", for example "DNN_WEIGHT = @DNN_WEIGHT".
            Dim assignments As String() = Array.ConvertAll(ColumnNames(cmd), Function(column) column & " = @" & column)
            cmd.CommandText = "UPDATE DT_NUTRITIONASSESPAEDIA SET " & String.Join(", ", assignments) & " WHERE DNC_CODE = @DNC_CODE"
            ' The names were read before this parameter is added, so the key appears only in the
            ' WHERE clause and is never overwritten; its value comes from the DTO's DNN_CODE.
            cmd.Parameters.AddWithValue("DNC_CODE", dto.DNN_CODE)
            Return ExecuteNonQuery(cmd) > 0
        End Function

        ' One parameter a column, named as the column; a value the page leaves Nothing is stored as NULL.
        Private Function NewAssessmentCommand(ByVal dto As DTNutritionAssesPaediatricsDto) As NpgsqlCommand
            ' The command has no text yet; each caller sets CommandText after reading the
            ' parameter names.
            Dim cmd As New NpgsqlCommand()
            ' This list is the only mapping from DTO properties to columns, so a new column needs
            ' one line here and no change to the SQL.
            With cmd.Parameters
                .AddWithValue("PT_NO", dto.PT_NO)
                .AddWithValue("IP_NO", dto.IP_NO)
                .AddWithValue("VSC_SLNO", dto.VSC_SLNO)
                .AddWithValue("DO_CODE", dto.DO_CODE)
                .AddWithValue("US_CODE", dto.US_CODE)
                .AddWithValue("DNC_STATUS", dto.DNC_STATUS)
                .AddWithValue("DND_DATETIME", dto.NutritionDATETIME)
                .AddWithValue("DNN_HEADCIRC", dto.HEADCIRC)
                .AddWithValue("DNN_MIDUPARMCIRC", dto.MIDUPARMCIRC)
                .AddWithValue("DNN_WEIGHT", dto.WEIGHT)
                .AddWithValue("DNN_WEIGHTFORHEIGHT", dto.WEIGHTFORHEIGHT)
                .AddWithValue("DNC_WEIGHTFORHEIGHTWASTING", dto.WEIGHTFORHEIGHTWASTING)
                .AddWithValue("DNN_HEIGHT", dto.HEIGHT)
                .AddWithValue("DNN_HEIGHTFORAGE", dto.HEIGHTFORAGE)
                .AddWithValue("DNV_HEIGHTFORAGESTUNTING", dto.HEIGHTFORAGESTUNTING)
                .AddWithValue("DNC_CHEWORSWALLOWDIFF", dto.CHEWORSWALLOWDIFF)
                .AddWithValue("DNC_ORALNPOIVINATKE", dto.ORALNPOIVINATKE)
                .AddWithValue("DNC_TPNPPNTUBEFEED", dto.TPNPPNTUBEFEED)
                .AddWithValue("DNC_LOSSAPPETITE", dto.LOSSAPPETITE)
                .AddWithValue("DNC_VOMITING", dto.VOMITING)
                .AddWithValue("DNC_NAUSEA", dto.NAUSEA)
                .AddWithValue("DNC_DIARRHOEA", dto.DIARRHOEA)
                .AddWithValue("DNC_MALNUTRITION", dto.MALNUTRITION)
                .AddWithValue("DNC_DISORDERS", dto.DISORDERS)
                .AddWithValue("DNC_JUVENILEDIABETES", dto.JUVENILEDIABETES)
                .AddWithValue("DNC_SEPSIS", dto.SEPSIS)
                .AddWithValue("DNC_DYSPHAGIA", dto.DYSPHAGIA)
                .AddWithValue("DNC_OBESITY", dto.OBESITY)
                .AddWithValue("DNC_OTHERDIAGNOSIS", dto.OTHERDIAGNOSIS)
                .AddWithValue("DNC_SURGINTERVENTION", dto.SURGINTERVENTION)
                .AddWithValue("DNC_DROOLINGSALIVA", dto.DROOLINGSALIVA)
                .AddWithValue("DNC_LACTOINTOLERENCE", dto.LACTOINTOLERENCE)
                .AddWithValue("DNC_FOODPREFER", dto.FOODPREFER)
                .AddWithValue("DNC_FOODPREFEROTHER", dto.FOODPREFEROTHER)
                .AddWithValue("DNC_DIETPRESCRIBED", dto.DIETPRESCRIBED)
            End With
            ' Only String properties can be Nothing here; the Decimal and Date properties always
            ' carry a value, so an unset weight or height is written as 0 rather than NULL.
            For Each param As NpgsqlParameter In cmd.Parameters
                If param.Value Is Nothing Then param.Value = DBNull.Value
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' Names carry no @ prefix; the callers add it where the SQL needs it.
        ''' </summary>
        Private Function ColumnNames(ByVal cmd As NpgsqlCommand) As String()
            Dim columns As New List(Of String)
            For Each param As NpgsqlParameter In cmd.Parameters
                columns.Add(param.ParameterName)
            Next
            Return columns.ToArray()
        End Function
    End Class
End Namespace

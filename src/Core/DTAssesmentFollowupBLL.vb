Imports System.Configuration
Imports Cylaza.Mediware.CAS.Domain
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>The Diet Follow Up Form's entries, in PostgreSQL (table DT_DIETFOLLOWUP, App_Data/DTAssessmentFollowup.sql).</summary>
    Public Class DTAssesmentFollowupBLL
        ''' <summary>The patient's entries of one admission (type "IP") or visit (type "OP") under a DoCode, oldest first.</summary>
        Public Function GetDietAssessmentFollowUp(ByVal ptNo As String, ByVal visitNoIpNo As String, ByVal doCode As String, ByVal type As String) As DataTable
            ' When no entry matches, the table comes back with no rows, never Nothing.
            Dim dt As New DataTable
            ' The CASE chooses which column is compared with @no. Type "IP" compares DFC_IPNO and
            ' "OP" compares DFC_VSCSLNO. Any other type, or Nothing, makes the CASE NULL, so no
            ' row matches. For example, type "OP" with no "V1" returns only rows whose DFC_VSCSLNO
            ' is 'V1'. Ordering by DFC_SLNO after DFD_DATETIME keeps entries with the same
            ' date/time in a fixed order.
            Using con As NpgsqlConnection = Connect(), cmd As New NpgsqlCommand("SELECT DFC_SLNO, DFD_DATETIME, DFC_DIETPRESC, DFC_DIETINTAKE, DFN_PROTREQ, DFN_TEE, DFN_HEIGHT, DFN_WEIGHT, DFN_BMI" &
                    " FROM DT_DIETFOLLOWUP WHERE DFC_PTNO = @ptno AND DFC_DOCODE = @docode" &
                    " AND CASE @type WHEN 'IP' THEN DFC_IPNO WHEN 'OP' THEN DFC_VSCSLNO END = @no ORDER BY DFD_DATETIME, DFC_SLNO", con)
                ' A Nothing value is sent as NULL, and "= NULL" is never true, so a missing
                ' patient number or DoCode returns no rows.
                AddParameters(cmd, "ptno", ptNo, "docode", doCode, "type", type, "no", visitNoIpNo)
                Dim da As New NpgsqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ''' <summary>Inserts the entry under a new serial number when DfcSLNO is blank, else updates the entry with that DFC_SLNO. True when a row was written.</summary>
        Public Function SaveDietFollowUp(ByVal dto As DTAssessmentFollowupDto) As Boolean
            Dim sql As String
            ' Blank means Nothing or "". The insert names no DFC_SLNO column, so the new row's
            ' value comes from the table's own default.
            If String.IsNullOrEmpty(dto.DfcSLNO) Then
                ' NULLIF turns an empty field text into NULL before the ::numeric cast. So "12.5"
                ' stores 12.5 and "" stores NULL, while a non-numeric text such as "abc" makes the
                ' cast fail and the statement throw.
                sql = "INSERT INTO DT_DIETFOLLOWUP (DFC_PTNO, DFC_IPNO, DFC_VSCSLNO, DFC_DOCODE, DFD_EDDATE, DFD_DATETIME, DFC_DIETPRESC, DFC_DIETINTAKE," &
                      " DFN_PROTREQ, DFN_TEE, DFN_HEIGHT, DFN_WEIGHT, DFN_BMI) VALUES (@ptno, @ipno, @vscslno, @docode, @eddate, @datetime, @presc, @intake," &
                      " NULLIF(@protreq, '')::numeric, NULLIF(@tee, '')::numeric, NULLIF(@height, '')::numeric, NULLIF(@weight, '')::numeric, NULLIF(@bmi, '')::numeric)"
            Else
                ' The update matches on DFC_SLNO alone. It leaves DFC_PTNO, DFC_IPNO, DFC_VSCSLNO,
                ' DFC_DOCODE and DFD_EDDATE as they were.
                sql = "UPDATE DT_DIETFOLLOWUP SET DFD_DATETIME = @datetime, DFC_DIETPRESC = @presc, DFC_DIETINTAKE = @intake," &
                      " DFN_PROTREQ = NULLIF(@protreq, '')::numeric, DFN_TEE = NULLIF(@tee, '')::numeric, DFN_HEIGHT = NULLIF(@height, '')::numeric," &
                      " DFN_WEIGHT = NULLIF(@weight, '')::numeric, DFN_BMI = NULLIF(@bmi, '')::numeric WHERE DFC_SLNO = @slno"
            End If
            Using con As NpgsqlConnection = Connect(), cmd As New NpgsqlCommand(sql, con)
                ' Both statements get the same list of pairs. For an insert, slno is Nothing and
                ' goes as NULL.
                AddParameters(cmd, "ptno", dto.PTNo, "ipno", dto.IPNO, "vscslno", dto.VSCSLNO, "docode", dto.DoCode, "eddate", dto.DFDEDDATE,
                              "datetime", dto.DFDDATETIME, "presc", dto.DFCDIETPRESC, "intake", dto.DFCDIETINTAKE, "protreq", dto.DFNPROTREQ,
                              "tee", dto.DFNTEE, "height", dto.DFNHEIGHT, "weight", dto.DFNWEIGHT, "bmi", dto.DFNBMI, "slno", dto.DfcSLNO)
                ' An update whose DFC_SLNO matches no row affects 0 rows and returns False without
                ' throwing. Database errors, such as a failed cast or a refused value, reach the
                ' caller as exceptions.
                Return cmd.ExecuteNonQuery() > 0
            End Using
        End Function

        ''' <summary>
        ''' Returns a connection that is already open, and the caller must dispose it, as both
        ''' public methods do with Using. A missing "Dietary" connection string makes this throw.
        ''' </summary>
        Private Shared Function Connect() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Dietary").ConnectionString)
            con.Open()
            Return con
        End Function

        ''' <summary>Adds name/value pairs as parameters; Nothing goes as NULL.</summary>
        Private Shared Sub AddParameters(ByVal cmd As NpgsqlCommand, ByVal ParamArray namesAndValues() As Object)
            ' Arguments are read in pairs: a name at each even index and its value at the next
            ' index. The list therefore needs an even length.
            For i As Integer = 0 To namesAndValues.Length - 1 Step 2
                ' Only Nothing becomes DBNull. An empty string goes through as "", which the
                ' NULLIF in SaveDietFollowUp then turns into NULL.
                cmd.Parameters.AddWithValue(CStr(namesAndValues(i)), If(namesAndValues(i + 1), DBNull.Value))
            Next
        End Sub
    End Class
End Namespace

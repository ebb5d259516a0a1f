Imports System.Data
Imports System.Web
Imports Cylaza.Mediware.CAS.Core

''' <summary>
''' Print preview that the Diet Follow Up Form's Print button opens (Page=DTASSESSMENTFULLUPFORM):
''' the patient's entries of one admission or visit, then the browser's print dialog.
''' </summary>
Public Class Dietary_DTPrintPreview
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Render writes the whole response itself. The body's onload opens the print dialog as soon as
    ''' the page has loaded.
    ''' </summary>
    Protected Overrides Sub Render(ByVal writer As System.Web.UI.HtmlTextWriter)
        writer.Write("<!DOCTYPE html>" & vbCrLf & "<html><head><title>Print Preview</title></head><body onload=""window.print();"">" & vbCrLf)
        ' Any other Page value gives an empty body, and the print dialog still opens.
        If Request("Page") = "DTASSESSMENTFULLUPFORM" Then
            ' VisitNo is used as either the admission or the visit number, and OpIp as the
            ' "IP"/"OP" type. A missing or other OpIp therefore lists no rows.
            Dim DT As DataTable = New DTAssesmentFollowupBLL().GetDietAssessmentFollowUp(Request("Pt_No"), Request("VisitNo"), Request("DoCode"), Request("OpIp"))
            ' The label reads "Visit Date" only when OpIp is "OP", and "Admit Date" otherwise.
            writer.Write("<h3>DIET FOLLOW UP FORM</h3>" & vbCrLf & "<p>Patient No: " & HttpUtility.HtmlEncode(Request("Pt_No")) & " &nbsp; " &
                         IIf(Request("OpIp") = "OP", "Visit Date", "Admit Date") & ": " & HttpUtility.HtmlEncode(Request("VisitDate")) & "</p>" & vbCrLf)
            writer.Write("<table border=""1"" cellspacing=""0"" cellpadding=""4"">" & vbCrLf & "<tr><th>Sl No</th><th>Date/Time</th><th>Diet Prescribed</th>" &
                         "<th>Diet Intake/Remarks</th><th>Protein Reqt</th><th>TEE</th><th>Height</th><th>Weight</th><th>BMI</th></tr>" & vbCrLf)
            For i As Integer = 0 To DT.Rows.Count - 1
                ' Sl No is the row's position counted from 1, not DFC_SLNO. The hh and tt pattern
                ' gives a 12-hour clock, so 13:00 prints as "01:00 PM".
                writer.Write("<tr><td>" & (i + 1) & "</td><td>" & Format(DT.Rows(i)("DFD_DATETIME"), "dd/MM/yyyy hh:mm tt") & "</td>")
                For Each column As String In {"DFC_DIETPRESC", "DFC_DIETINTAKE", "DFN_PROTREQ", "DFN_TEE", "DFN_HEIGHT", "DFN_WEIGHT", "DFN_BMI"}
                    ' Convert.ToString turns DBNull, such as a blank number, into an empty cell.
                    writer.Write("<td>" & HttpUtility.HtmlEncode(Convert.ToString(DT.Rows(i)(column))) & "</td>")
                Next
                writer.Write("</tr>" & vbCrLf)
            Next
            writer.Write("</table>" & vbCrLf)
        End If
        writer.Write("</body></html>" & vbCrLf)
    End Sub
End Class

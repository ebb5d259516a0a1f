Imports System.Data
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core

Partial Public Class Dietary_DTAssessmentFollowupform
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' Records dietary follow-up entries for one patient's admission or visit, which the
    ''' query-string values pt_no, IpNo or VisitNo, and DoCode identify. On first load it binds an
    ''' empty table to the repeater, fills the date box from AdmitDate or VisitDate, then fetches
    ''' stored follow-ups through DTAssesmentFollowupBLL. Saving checks three fields, copies the
    ''' query string and form boxes into a DTO, saves it through the same business class, then
    ''' rebinds the repeater. Client script calls such as scrolltbl and DrawDatePicker are queued on
    ''' every request.
    ''' </summary>
    Private _genFun As New GenFunction
    ''' <summary>
    ''' Empties the entry boxes and the serial number, both the server hidden field and the
    ''' repeater's client-side hidden input, so the next save carries an empty DfcSLNO.
    ''' </summary>
    Sub clear()
        txt_Proteinreqt.Value = ""
        txt_TEE.Value = ""
        txtHeight.Value = ""
        txtweight.Value = ""
        txtBMI.Value = ""
        txtdatetime.Value = ""
        txtDietPrescribed.Value = ""
        txtDietIntake.Value = ""
        hiddfcslno.Value = ""
        RunScript("$('#RptrDietEntryTable_hidslno').val('');", False)
        RunScript("scrolltbl();", False)
    End Sub
    ''' <summary>
    ''' Gives the repeater a zero-row source with the three columns its template reads, so it
    ''' renders before any data is fetched.
    ''' </summary>
    Sub initializeRepeaterTable()
        Dim DtEntries As New DataTable

        DtEntries.Columns.Add("Date")
        DtEntries.Columns.Add("DietPrescribed")
        DtEntries.Columns.Add("DietIntake")
        Me.RptrDietEntryTable.DataSource = DtEntries
        Me.RptrDietEntryTable.DataBind()
    End Sub

    Private Sub LoadDietAssesmentDetails()
        Dim followupBLL As New DTAssesmentFollowupBLL()
        Dim DT As DataTable
        Dim Type As String
        Dim VisitNoIpNo As String
        ' IpNo wins when both are given, so Type is "IP". If neither is present, Type and
        ' VisitNoIpNo stay Nothing and are passed on that way.
        If Request("IpNo") <> "" Then
            Type = "IP"
            VisitNoIpNo = Request("IpNo")
        ElseIf Request("VisitNo") <> "" Then
            Type = "OP"
            VisitNoIpNo = Request("VisitNo")
        End If
        DT = followupBLL.GetDietAssessmentFollowUp(Request("pt_no"), VisitNoIpNo, Request("DoCode"), Type)
        ' With no rows, the repeater keeps its previous binding and btnPrint is left as it was.
        If DT.Rows.Count > 0 Then
            RptrDietEntryTable.DataSource = DT
            RptrDietEntryTable.DataBind()
            btnPrint.Visible = True
            RunScript("scrolltbl();", False)

        End If
    End Sub
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loading runs on the first request only. Postbacks skip it.
        If Not IsPostBack Then
            initializeRepeaterTable()
            ' AdmitDate takes precedence over VisitDate. In both cases the box is disabled and its
            ' label names the source.
            If Request("AdmitDate") <> "" Then
                txtdate.Value = Request("AdmitDate")
                txtdate.Disabled = True
                lbldate.InnerText = "Admit Date"
            ElseIf Request("VisitDate") <> "" Then
                txtdate.Value = Request("VisitDate")
                lbldate.InnerText = "Visit Date"
                txtdate.Disabled = True
            End If
            LoadDietAssesmentDetails()
        End If

        ' Registered script runs only in the response it was added to, so these are queued on
        ' postbacks as well.
        RunScript("scrolltbl();", False)
        RunScript("DrawDatePicker();", False)
    End Sub
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " + Script + "});"
        End If

        ' The key joins the time to the second with a Rnd value, so blocks queued in one request
        ' get different keys. A repeated key with the same type would be ignored.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), System.DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub
    Protected Sub RptrDietEntryTable_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles RptrDietEntryTable.ItemCommand


    End Sub
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Try
            ' Checks stop at the first blank field, so only one warning shows.
            If txtdatetime.Value = "" Then
                _genFun.RunScript(Me, "ShowError('Warning','Date cannot be blank');", False)
                Exit Sub
            ElseIf txtDietPrescribed.Value = "" Then
                _genFun.RunScript(Me, "ShowError('Warning','Diet Prescibed cannot be blank');", False)
                Exit Sub
            ElseIf txtDietIntake.Value = "" Then
                _genFun.RunScript(Me, "ShowError('Warning','Diet Intake/Remarks cannot be blank');", False)
                Exit Sub
            End If

            Dim followupBLL As New DTAssesmentFollowupBLL
            Dim dtoSave As New DTAssessmentFollowupDto

            ' The request collection ignores case, so "Pt_no" reads the same value as "pt_no".
            If Request("pt_no") <> "" Then
                dtoSave.PTNo = Request("Pt_no")
            End If
            If Request("IpNo") <> "" Then
                dtoSave.IPNO = Request("IpNo")

            End If
            If Request("VisitNo") <> "" Then
                dtoSave.VSCSLNO = Request("VisitNo")

            End If
            If Request("DoCode") <> "" Then
                dtoSave.DoCode = Request("DoCode")
            End If

            ' The date box is parsed as day/month/year. The entry time below adds a twelve-hour
            ' clock with AM/PM.
            _genFun.ConvertToDate(txtdate.Value.Trim(), dtoSave.DFDEDDATE, "dd/MM/yyyy")
            dtoSave.DFNPROTREQ = txt_Proteinreqt.Value.Trim()
            dtoSave.DFNTEE = txt_TEE.Value.Trim()
            dtoSave.DFNHEIGHT = txtHeight.Value.Trim()
            dtoSave.DFNWEIGHT = txtweight.Value.Trim()
            dtoSave.DFNBMI = txtBMI.Value.Trim()


            _genFun.ConvertToDate(txtdatetime.Value.Trim(), dtoSave.DFDDATETIME, "dd/MM/yyyy hh:mm tt")
            dtoSave.DFCDIETPRESC = txtDietPrescribed.Value.Trim
            dtoSave.DFCDIETINTAKE = txtDietIntake.Value.Trim
            dtoSave.DfcSLNO = hiddfcslno.Value.Trim()
            ' On success the list reloads and the form clears. On failure the list reloads but the
            ' typed values stay for another attempt.
            If followupBLL.SaveDietFollowUp(dtoSave) = True Then

                RunScript("ShowSuccess();", False)
                btnPrint.Visible = True
                LoadDietAssesmentDetails()
                clear()
                RunScript("scrolltbl();", False)
            Else
                RunScript("ShowError('Error','Failed to Save ');", False)
                btnPrint.Visible = False
                LoadDietAssesmentDetails()
                RunScript("scrolltbl();", False)
            End If
        Catch ex As Exception
            ' Logs the method name, message and raw URL, then shows the same message as a failed
            ' save.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , " & "Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Save ');", False)
        End Try
    End Sub

    Protected Sub btnCancel_ServerClick(sender As Object, e As EventArgs) Handles btnCancel.ServerClick

        clear()


    End Sub
End Class

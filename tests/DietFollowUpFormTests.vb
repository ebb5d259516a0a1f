Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' These tests drive the running site at FormSession.Site and its database. Each test uses its own
''' patient letter, so their entries never meet.
''' </summary>
Public Class DietFollowUpFormTests
    ' Patient numbers of this run, one per test, so that entries of earlier runs stay out.
    Private Shared ReadOnly Run As String = DateTime.Now.ToString("MMddHHmmss")
    ''' <summary>
    ''' Open uses this admission query by default.
    ''' </summary>
    Private Const Admission As String = "&IpNo=IP1&AdmitDate=01/12/2026"
    ''' <summary>
    ''' The tests treat the Print button's markup as a sign that the form lists at least one entry.
    ''' </summary>
    Private Const PrintButton As String = "id=""btnPrint"""
    ''' <summary>
    ''' Climbs four levels from the test output folder to the site's App_Data log.
    ''' </summary>
    Private Shared ReadOnly LogFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src", "App_Data", "DietaryLog.txt")

    Private Shared Function Open(ByVal patient As String, Optional ByVal admissionOrVisit As String = Admission) As FormSession
        ' The patient number is "P" plus the letter plus Run. For example, Open("O") at run
        ' 1215093000 gives pt_no=PO1215093000. The print preview test builds "PP" & Run to reach
        ' Open("P")'s patient.
        Return New FormSession("pt_no=P" & patient & Run & "&DoCode=D01" & admissionOrVisit)
    End Function

    Private Shared Function LogLines() As Integer
        ' A missing log counts as zero lines, so the first logged failure still shows as one more
        ' line.
        Return If(File.Exists(LogFile), File.ReadAllLines(LogFile).Length, 0)
    End Function

    <Fact>
    Public Sub Open_ShowsTheDateAndOnlyThatAdmissionsOrVisitsEntries()
        Dim form = Open("O")
        Assert.Contains(">Admit Date</label>", form.Html)
        Assert.Contains("value=""01/12/2026""", form.Html)
        Assert.DoesNotContain(PrintButton, form.Html)
        ' The same patient gets one entry under admission IP1 and one under visit V1, so each
        ' reload can check that the other's entry is filtered out.
        form.Save("02/12/2026 09:00 AM", "Admission diet", "Took all")
        Open("O", "&VisitNo=V1&VisitDate=05/12/2026").Save("05/12/2026 10:00 AM", "Visit diet", "Took half")

        form = Open("O")
        Assert.Contains("Admission diet", form.Html)
        Assert.DoesNotContain("Visit diet", form.Html)
        Assert.Contains(PrintButton, form.Html)

        form = Open("O", "&VisitNo=V1&VisitDate=05/12/2026")
        Assert.Contains(">Visit Date</label>", form.Html)
        Assert.Contains("value=""05/12/2026""", form.Html)
        Assert.Contains("Visit diet", form.Html)
        Assert.DoesNotContain("Admission diet", form.Html)

        ' neither an admission nor a visit: no entries
        Assert.DoesNotContain(PrintButton, Open("O", "").Html)
    End Sub

    <Fact>
    Public Sub Save_ListsTheNewEntryAndEmptiesTheForm()
        ' The extra pair fills txt_Proteinreqt. "patient's" has an apostrophe that the page may
        ' encode, which is why the check below decodes the HTML.
        Dim html = Open("S").Save("15/12/2026 03:30 PM", "patient's soft diet", "Took half", "txt_Proteinreqt", "12.5")
        Assert.Contains("ShowSuccess();", html)
        Assert.Contains("15/12/2026 03:30 PM", html)
        Assert.Contains("patient's soft diet", WebUtility.HtmlDecode(html))
        Assert.Contains("12.5", html)
        ' After saving, the prescription textarea is empty and the date field holds no value.
        Assert.Matches("id=""txtDietPrescribed""[^>]*></textarea>", html)
        Assert.DoesNotMatch("id=""txtdatetime""[^>]*value=""[^""]", html)
    End Sub

    <Fact>
    Public Sub Save_WithABlankRequiredField_WarnsAndSavesNothing()
        ' Each save starts from a fresh session with one required field blank. The last check
        ' shows that none of the three was stored.
        Assert.Contains("ShowError('Warning','Date cannot be blank');", Open("W").Save("", "Soft diet", "Took half"))
        Assert.Contains("ShowError('Warning','Diet Prescibed cannot be blank');", Open("W").Save("15/12/2026 03:30 PM", "", "Took half"))
        Assert.Contains("ShowError('Warning','Diet Intake/Remarks cannot be blank');", Open("W").Save("15/12/2026 03:30 PM", "Soft diet", ""))
        Assert.DoesNotContain(PrintButton, Open("W").Html)
    End Sub

    <Fact>
    Public Sub Edit_ChangesTheEntryAndAddsNone()
        Dim form = Open("E")
        form.Save("15/12/2026 08:00 AM", "Liquid diet", "Took all")
        ' Reads the saved entry's serial from the list's hidslno field. Posting it back as
        ' hiddfcslno makes Save update that entry instead of inserting a new one.
        Dim slno = Regex.Match(form.Html, "id=""[^""]*hidslno[^""]*""[^>]*value=""([^""]+)""").Groups(1).Value
        Dim html = form.Save("15/12/2026 09:00 AM", "Soft diet", "Took half", "hiddfcslno", slno)
        Assert.Contains("ShowSuccess();", html)
        Assert.Contains("Soft diet", html)
        Assert.DoesNotContain("Liquid diet", html)
        ' Exactly one listed row shows that the edit added no entry.
        Assert.Single(Regex.Matches(html, "id=""RptrDietEntryTable_[^""]*hidslno").Cast(Of Match))
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheEntryFields()
        ' Posting __EVENTTARGET as btnCancel raises the Clear button's postback without pressing
        ' Save.
        Dim html = Open("C").Post("txtdatetime", "15/12/2026 08:00 AM", "txtDietPrescribed", "Liquid diet", "txt_TEE", "1800", "__EVENTTARGET", "btnCancel")
        Assert.DoesNotContain("Liquid diet", html)
        Assert.DoesNotContain("15/12/2026 08:00 AM", html)
        Assert.DoesNotMatch("id=""txt_TEE""[^>]*value=""1800""", html)
    End Sub

    <Fact>
    Public Sub Save_ThatTheDatabaseRefuses_FailsAndIsLogged()
        Dim before = LogLines()
        ' The test expects the database to refuse a 101-character prescription, and the failure to
        ' add exactly one log line.
        Dim html = Open("F").Save("15/12/2026 08:00 AM", New String("x"c, 101), "Took all")
        Assert.Contains("ShowError('Error','Failed to Save ');", html)
        Assert.Equal(before + 1, LogLines())

        ' an edit of an entry that is not there writes no row: it fails too, with nothing to log
        html = Open("F").Save("15/12/2026 08:00 AM", "Soft diet", "Took all", "hiddfcslno", "0")
        Assert.Contains("ShowError('Error','Failed to Save ');", html)
        Assert.Equal(before + 1, LogLines())
    End Sub

    <Fact>
    Public Sub PrintPreview_ListsTheAdmissionsEntries()
        Dim form = Open("P")
        form.Save("15/12/2026 08:00 AM", "Liquid diet", "Took all")
        form.Save("15/12/2026 01:00 PM", "Soft diet", "Took half")
        ' A second admission, IP2, for the same patient checks that the preview filters by
        ' admission.
        Open("P", "&IpNo=IP2&AdmitDate=10/12/2026").Save("11/12/2026 08:00 AM", "Other admission diet", "Took all")
        Dim html = FormSession.Fetch(FormSession.Site & "/Dietary/DTPrintPreview.aspx?Page=DTASSESSMENTFULLUPFORM&type=&Pt_No=PP" & Run &
                                     "&VisitNo=IP1&VisitDate=01/12/2026&DoCode=D01&OpIp=IP")
        ' Matching the date cell directly followed by the prescription cell checks both the
        ' 12-hour format and the column order.
        Assert.Contains("15/12/2026 08:00 AM</td><td>Liquid diet", html)
        Assert.Contains("15/12/2026 01:00 PM</td><td>Soft diet", html)
        Assert.DoesNotContain("Other admission diet", html)
    End Sub
End Class

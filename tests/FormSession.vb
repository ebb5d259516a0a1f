Imports System.Collections.Specialized
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>The Diet Follow Up Form on the running site, driven as the browser's form does it.</summary>
Public Class FormSession
    Public Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    Private ReadOnly _url As String
    Public Html As String

    Public Sub New(ByVal query As String)
        _url = Site & "/Dietary/DTAssessmentFollowupform.aspx?" & query
        Html = Fetch(_url)
    End Sub

    Public Shared Function Fetch(ByVal url As String) As String
        Using client As New WebClient With {.Encoding = Encoding.UTF8}
            Return client.DownloadString(url)
        End Using
    End Function

    ''' <summary>Posts the page back with its hidden fields and the given name/value pairs (entry fields, the pressed button).</summary>
    Public Function Post(ByVal ParamArray namesAndValues() As String) As String
        Dim form As New NameValueCollection
        For Each input As Match In Regex.Matches(Html, "<input[^>]*type=""hidden""[^>]*>")
            form(Regex.Match(input.Value, "name=""([^""]*)""").Groups(1).Value) = WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        For i As Integer = 0 To namesAndValues.Length - 1 Step 2
            form(namesAndValues(i)) = namesAndValues(i + 1)
        Next
        Using client As New WebClient
            Html = Encoding.UTF8.GetString(client.UploadValues(_url, form))
        End Using
        Return Html
    End Function

    ''' <summary>Fills the entry and presses Save.</summary>
    Public Function Save(ByVal dateTime As String, ByVal prescribed As String, ByVal intake As String, ByVal ParamArray more() As String) As String
        Return Post({"txtdatetime", dateTime, "txtDietPrescribed", prescribed, "txtDietIntake", intake, "btSave", "Save[Alt + S]"}.Concat(more).ToArray())
    End Function
End Class

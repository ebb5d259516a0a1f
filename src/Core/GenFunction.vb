Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web.Hosting
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>Helpers shared by the pages.</summary>
    Public Class GenFunction
        ''' <summary>Registers a script with the page, as the page's own RunScript does.</summary>
        Public Sub RunScript(ByVal page As Page, ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
            If addScriptTag Then
                Script = "$(document).ready(function() {   " + Script + "});"
            End If
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), System.DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
        End Sub

        ''' <summary>Parses text in exactly that format into result; leaves result as it is when the text does not fit.</summary>
        Public Sub ConvertToDate(ByVal text As String, ByRef result As Date, ByVal format As String)
            Dim parsed As Date
            If Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then
                result = parsed
            End If
        End Sub

        ''' <summary>Appends a dated line to the log file named by appSettings("LogFile").</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal screenName As String)
            Dim line As String = DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss") & " " & message & " | " & ex.ToString().Replace(vbLf, " ").Replace(vbCr, "") &
                                 " | " & userName & " | " & screenName & vbCrLf
            File.AppendAllText(HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile")), line)
        End Sub
    End Class
End Namespace

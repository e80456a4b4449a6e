' Shared page helpers: invariant-culture date formatting and exact parsing, appending entries to a
' log file under the site, and registering client script on an ASP.NET page.
Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web.Hosting
Imports System.Web.UI

Public Class GenFunction
    Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
        Return value.ToString(format, CultureInfo.InvariantCulture)
    End Function

    Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
        ' Accepts only text in exactly the given format; on failure it returns False and value
        ' holds Date's default.
        Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
    End Function

    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal text1 As String, ByVal text2 As String)
        ' The LogFolder setting, or ~/App_Data when it is unset, is mapped to a physical folder,
        ' which is created if missing before ResultDelivery.log is appended.
        Dim folder As String = HostingEnvironment.MapPath(If(ConfigurationManager.AppSettings("LogFolder"), "~/App_Data"))
        Dim entry As String = Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & " " & message
        If Not String.IsNullOrEmpty(text1) Then entry &= " | " & text1
        If Not String.IsNullOrEmpty(text2) Then entry &= " | " & text2
        If ex IsNot Nothing Then entry &= Environment.NewLine & ex.ToString()
        Directory.CreateDirectory(folder)
        File.AppendAllText(Path.Combine(folder, "ResultDelivery.log"), entry & Environment.NewLine)
    End Sub

    Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addScriptTag As Boolean)
        If addScriptTag Then
            script = "$(document).ready(function() {   " + script + "});"
        End If
        ' The key joins a timestamp to the second with a random number, so two scripts registered
        ' in the same second are unlikely to share a key and have one dropped.
        ScriptManager.RegisterClientScriptBlock(page, page.GetType(), System.DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), script, True)
    End Sub
End Class

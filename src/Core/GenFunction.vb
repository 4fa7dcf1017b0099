Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ' Appends one entry to the site's error log, App_Data/ErrorLog.txt.
        Public Sub AddToLogFile(message As String, ex As Exception, detail1 As String, detail2 As String)
            Dim entry As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & detail1 & " " & detail2 & Environment.NewLine & ex.ToString() & Environment.NewLine
            File.AppendAllText(Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data", "ErrorLog.txt"), entry)
        End Sub

        ' Runs the script in the browser after this response, for full and partial postbacks.
        Public Sub RunScript(page As Page, script As String, addScriptTags As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), Guid.NewGuid().ToString(), script, addScriptTags)
        End Sub
    End Class
End Namespace

Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

' Drives the page over HTTP as a browser does: it posts back the form's enabled fields, with the
' view state, event validation and session cookie of the last response. The server and its site
' folder are the ones that tests/run.sh starts.
Public Class PageClient
    Public Shared ReadOnly Site As String = Environment.GetEnvironmentVariable("ECLAIM_SITE")
    Private ReadOnly cookies As New CookieContainer
    Public Html As String
    Public Fields As New Dictionary(Of String, String)

    Public Sub New()
        Send(Nothing)
    End Sub

    ' Sets the given field/value pairs, then posts the form back with button as __EVENTTARGET.
    Public Function Click(button As String, ParamArray changes As String()) As String
        For i As Integer = 0 To changes.Length - 1 Step 2
            Fields(changes(i)) = changes(i + 1)
        Next
        Fields("__EVENTTARGET") = button
        Send(String.Join("&", Fields.Select(Function(f) f.Key & "=" & Uri.EscapeDataString(f.Value))))
        Return Html
    End Function

    ' The options of a select, as value=text.
    Public Function Options(name As String) As String()
        Dim body As String = Regex.Match(Html, "<select name=""" & name & """[^>]*>(.*?)</select>", RegexOptions.Singleline).Groups(1).Value
        Return Regex.Matches(body, "value=""([^""]*)"">([^<]*)<").Cast(Of Match).Select(Function(m) m.Groups(1).Value & "=" & m.Groups(2).Value).ToArray()
    End Function

    ' The shown settings rows, as PARAMID=PARAMVALUE.
    Public Function Rows() As String()
        Return Regex.Matches(Html, "lblParamid[^>]*>([^<]*)</span>.*?<input type=""text""(?: value=""([^""]*)"")? name=""[^""]*txtParamvalue""", RegexOptions.Singleline).Cast(Of Match).Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value & "=" & m.Groups(2).Value)).ToArray()
    End Function

    Private Sub Send(body As String)
        Dim request As HttpWebRequest = WebRequest.Create(Environment.GetEnvironmentVariable("ECLAIM_URL"))
        request.CookieContainer = cookies
        If body IsNot Nothing Then
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            Using writer As New StreamWriter(request.GetRequestStream())
                writer.Write(body)
            End Using
        End If
        Using response As WebResponse = request.GetResponse(), reader As New StreamReader(response.GetResponseStream())
            Html = reader.ReadToEnd()
        End Using
        Fields.Clear()
        For Each tag As Match In Regex.Matches(Html, "<(input|select) ([^>]*)>((?<=<select [^>]*>).*?</select>)?", RegexOptions.Singleline)
            Dim attrs As String = tag.Groups(2).Value
            Dim name As String = Attr(attrs, "name")
            If name = "" OrElse attrs.Contains("disabled=") OrElse Attr(attrs, "type") = "button" Then Continue For
            If tag.Groups(1).Value = "select" Then
                Dim selected As Match = Regex.Match(tag.Groups(3).Value, "<option selected=""selected"" value=""([^""]*)""")
                Fields(name) = If(selected.Success, selected.Groups(1).Value, Attr(tag.Groups(3).Value, "value"))
            Else
                Fields(name) = WebUtility.HtmlDecode(Attr(attrs, "value"))
            End If
        Next
    End Sub

    Private Shared Function Attr(text As String, name As String) As String
        Return Regex.Match(text, "\b" & name & "=""([^""]*)""").Groups(1).Value
    End Function

    ' Runs the action while the test server's database cannot be opened: a folder stands in its place.
    Public Shared Sub WithoutDatabase(action As Action)
        Dim database As String = Path.Combine(Site, "App_Data", "Eclaim.db")
        File.Move(database, database & ".away")
        Directory.CreateDirectory(database)
        Try
            action()
        Finally
            Directory.Delete(database)
            File.Move(database & ".away", database)
        End Try
    End Sub

    ' The first column of the query's rows, from the test server's database.
    Public Shared Function Query(sql As String) As String()
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Site, "App_Data", "Eclaim.db")), cmd As New SqliteCommand(sql, con)
            con.Open()
            Dim values As New List(Of String)
            Using reader As SqliteDataReader = cmd.ExecuteReader()
                While reader.Read()
                    values.Add(Convert.ToString(reader(0)))
                End While
            End Using
            Return values.ToArray()
        End Using
    End Function
End Class

Imports System.IO
Imports System.Net

''' <summary>
''' Serves src/ with the checkout's start script on loopback ports of its own, and stops it after
''' the tests. Post works as a browser submits the form: every enabled field with its value.
''' </summary>
Public Class ServedPage
    Implements IDisposable

    Public Const Url As String = "http://127.0.0.1:8091/fd_rd_recknor.aspx"
    Public Const Prefix As String = "ctl00$CPH_HelpDesk$"
    Private ReadOnly server As Process

    ''' <summary>The checkout: the folder above the tests that holds the start script.</summary>
    Public Shared ReadOnly Property Root As String
        Get
            Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
            While Not File.Exists(Path.Combine(folder, "start"))
                folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
            End While
            Return folder
        End Get
    End Property

    Public Sub New()
        server = Process.Start(New ProcessStartInfo(Path.Combine(Root, "start"), "8091 9101") With {.UseShellExecute = False})
        For attempt As Integer = 1 To 120
            Try
                Open()
                Return
            Catch ex As WebException
                Threading.Thread.Sleep(500)
            End Try
        Next
        Throw New TimeoutException("The page was not served at " & Url)
    End Sub

    Public Shared Function Open() As String
        Using client As New WebClient()
            Return client.DownloadString(Url)
        End Using
    End Function

    ''' <summary>Posts the form of html with the given fields (name, value; names without the content
    ''' prefix) changed or added, as the control named by eventTarget would.</summary>
    Public Shared Function Post(ByVal html As String, ByVal eventTarget As String, ParamArray changes As String()) As String
        Dim form As New Specialized.NameValueCollection()
        For Each input As Match In Regex.Matches(html, "<input type=""(hidden|text)""[^>]*>")
            form(Attribute(input.Value, "name")) = Attribute(input.Value, "value")
        Next
        For Each list As Match In Regex.Matches(html, "<select name=""([^""]+)""([^>]*)>(.*?)</select>", RegexOptions.Singleline)
            If Not list.Groups(2).Value.Contains("disabled") Then form(list.Groups(1).Value) = ChosenValue(list.Groups(3).Value)
        Next
        form("__EVENTTARGET") = If(eventTarget Is Nothing, "", Prefix & eventTarget)
        For i As Integer = 0 To changes.Length - 1 Step 2
            form(Prefix & changes(i)) = changes(i + 1)
        Next
        Using client As New WebClient()
            Return Text.Encoding.UTF8.GetString(client.UploadValues(Url, form))
        End Using
    End Function

    ''' <summary>The value of the option a browser shows in a list: the selected one, else the first.</summary>
    Public Shared Function ChosenValue(ByVal options As String) As String
        Dim chosen As Match = Regex.Match(options, "<option selected=""selected"" value=""([^""]*)""")
        If Not chosen.Success Then chosen = Regex.Match(options, "<option value=""([^""]*)""")
        Return chosen.Groups(1).Value
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(tag, "\b" & name & "=""([^""]*)""").Groups(1).Value)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", server.Id.ToString()).WaitForExit()
        server.WaitForExit(10000)
    End Sub

End Class

<CollectionDefinition("page")>
Public Class PageCollection
    Implements ICollectionFixture(Of ServedPage)
End Class

' Bill Search as a browser holds it: the form's fields, sent back with each postback of the page's own controls.
Public Class SitePage
    ''' <summary>
    ''' SITE_URL must point at the Bill Search page before the tests run.
    ''' </summary>
    Private Shared ReadOnly Url As String = Environment.GetEnvironmentVariable("SITE_URL")
    ''' <summary>
    ''' Field takes short ids and this prefix gives the posted names, e.g. "txtFDate" becomes
    ''' "ctl00$DoctorContentPlaceHolder$txtFDate".
    ''' </summary>
    Private Const Content As String = "ctl00$DoctorContentPlaceHolder$"
    Private ReadOnly Fields As New Dictionary(Of String, String)
    Public Html As String

    Public Sub New()
        Using client As New WebClient()
            Html = client.DownloadString(Url)
        End Using
        ReadFields(Html)
    End Sub

    Public Property Field(ByVal id As String) As String
        Get
            ' Throws for a name never read from the page.
            Return Fields(Content & id)
        End Get
        Set(ByVal value As String)
            Fields(Content & id) = value
        End Set
    End Property

    ' An asynchronous postback, as the ScriptManager sends it; Html becomes the delta that comes back.
    Public Function PostBack(ByVal target As String, Optional ByVal argument As String = "") As String
        Dim form As New Specialized.NameValueCollection()
        For Each f In Fields
            form(f.Key) = f.Value
        Next
        ' Names UpdatePanel2 as the panel to refresh and the target as the control that posted.
        form("ctl00$ScriptManager1") = Content & "UpdatePanel2|" & Content & target
        form("__EVENTTARGET") = Content & target
        form("__EVENTARGUMENT") = argument
        form("__ASYNCPOST") = "true"
        Using client As New WebClient()
            ' Asks the server for a partial-page delta instead of a whole page.
            client.Headers("X-MicrosoftAjax") = "Delta=true"
            Html = Text.Encoding.UTF8.GetString(client.UploadValues(Url, form))
        End Using
        ' The delta is a run of length|type|id|content| entries.
        Dim i As Integer = 0
        While i < Html.Length
            ' Splitting into at most four parts keeps any "|" inside the content, and the content
            ' is then cut to its stated length.
            Dim parts As String() = Html.Substring(i).Split({"|"c}, 4)
            Dim content As String = parts(3).Substring(0, CInt(parts(0)))
            ' Hidden-field entries update the values the next postback sends.
            If parts(1) = "hiddenField" Then Fields(parts(2)) = content
            ' Steps past the entry and its four separators: "5|hiddenField|__VIEWSTATE|abcde|"
            ' advances 1+11+11+5+4 = 32.
            i += parts(0).Length + parts(1).Length + parts(2).Length + content.Length + 4
        End While
        ReadFields(Html)
        Return Html
    End Function

    Private Sub ReadFields(ByVal html As String)
        For Each tag As Match In Regex.Matches(html, "<input [^>]*>|<select [\s\S]*?</select>|<textarea [\s\S]*?</textarea>")
            Dim name As Match = Regex.Match(tag.Value, "name=""([^""]*)""")
            Dim value As Match = Regex.Match(tag.Value, "<option selected=""selected"" value=""([^""]*)""")
            If Not value.Success Then value = Regex.Match(tag.Value, "value=""([^""]*)""|>([^<]*)</textarea>")
            ' Buttons are left out, so only the target named in __EVENTTARGET posts. Values are
            ' HTML-decoded so they read as typed.
            If name.Success AndAlso Not tag.Value.Contains("type=""button""") Then Fields(name.Groups(1).Value) = WebUtility.HtmlDecode(value.Groups(1).Value & value.Groups(2).Value)
        Next
    End Sub
End Class

Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Web
Imports Npgsql

' The tests change the one SystemSettings row, which every new session reads: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the page over HTTP as a browser would: one session cookie, and on each postback the form's own fields.
Public Class PageClient
    ''' <summary>
    ''' Read once per test run; SITE_URL overrides the local default, and every relative Url given
    ''' to Send is resolved against it.
    ''' </summary>
    Public Shared ReadOnly SiteURL As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    Public Const PagePath As String = "/passwords/shared/editfolder.aspx"

    ''' <summary>
    ''' Built with its own CookieContainer, so the session cookie set at sign-in goes with every
    ''' later request of this instance and with no other instance.
    ''' </summary>
    Private ReadOnly Client As HttpClient
    ''' <summary>
    ''' Body of the latest response; it starts empty so FormFields and Element find nothing before
    ''' the first request.
    ''' </summary>
    Public Property Html As String = ""
    Public Property Location As String
    ''' <summary>
    ''' Absolute address of the latest request; PostBack resolves the form's action against it, so a
    ''' PostBack needs an earlier Get, Open or PostBack.
    ''' </summary>
    Private PageUrl As Uri

    Public Sub New(Optional UserID As String = Nothing)
        ' Redirects are not followed, so a 302 reaches the caller as its status and Location
        ' rather than as the page it points to.
        Client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False})
        Client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 Chrome/120.0 Safari/537.36")
        ' Without a UserID the client stays signed out; with one, sign-in is a single form post
        ' whose response cookie the container keeps.
        If UserID IsNot Nothing Then Send(HttpMethod.Post, "/signin.aspx?ReturnUrl=%2f", New Dictionary(Of String, String) From {{"UserID", UserID}})
    End Sub

    ' The id as the navigation tree's context menu sends it: each character XORed with the key 9119, two hex digits each.
    Public Shared Function SortSeed(ID As Integer) As String
        ' Digits take the key's characters in turn, wrapping with i Mod 4 for ids of five digits
        ' or more. For ID 12, "1" (&H31) Xor "9" (&H39) gives 08 and "2" (&H32) Xor "1" (&H31)
        ' gives 03, so the seed is "0803".
        Return String.Concat(ID.ToString.Select(Function(c, i) (AscW(c) Xor AscW("9119"(i Mod 4))).ToString("x2")))
    End Function

    Public Function Open(ID As Integer, Optional Query As String = "") As HttpStatusCode
        ' Query is appended as it stands, so it must begin with "&" when it adds parameters.
        Return [Get](PagePath & "?ContextMenu=True&SortSeed=" & SortSeed(ID) & Query)
    End Function

    Public Function [Get](Url As String) As HttpStatusCode
        Return Send(HttpMethod.Get, Url, Nothing)
    End Function

    ' Posts the form back as the browser does when the control named Target is clicked.
    Public Function PostBack(Target As String, Optional Changes As Dictionary(Of String, String) = Nothing) As HttpStatusCode
        Dim Fields As Dictionary(Of String, String) = FormFields()
        ' These two WebForms fields make the server raise the click of Target; setting them after
        ' FormFields overrides whatever hidden values the page rendered.
        Fields("__EVENTTARGET") = Target
        Fields("__EVENTARGUMENT") = ""
        If Changes IsNot Nothing Then
            ' Changes are applied last, so they can overwrite a rendered field or add one the page
            ' lacks.
            For Each Change In Changes
                Fields(Change.Key) = Change.Value
            Next
        End If
        ' The action comes from the first form tag and is HTML-decoded because the markup writes
        ' "&" as "&amp;"; a relative action resolves against the page last requested.
        Dim Action As String = HttpUtility.HtmlDecode(Regex.Match(Html, "<form [^>]*action=""([^""]*)""").Groups(1).Value)
        Return Send(HttpMethod.Post, New Uri(PageUrl, Action).PathAndQuery, Fields)
    End Function

    Private Function Send(Method As HttpMethod, Url As String, Fields As Dictionary(Of String, String)) As HttpStatusCode
        PageUrl = New Uri(New Uri(SiteURL), Url)
        Dim Request As New HttpRequestMessage(Method, PageUrl)
        If Fields IsNot Nothing Then Request.Content = New FormUrlEncodedContent(Fields)
        ' Blocks on the async call; Html and Location are replaced on every call, whatever the
        ' status.
        Dim Response As HttpResponseMessage = Client.SendAsync(Request).Result
        Html = Response.Content.ReadAsStringAsync().Result
        Location = If(Response.Headers.Location Is Nothing, Nothing, Response.Headers.Location.OriginalString)
        Return Response.StatusCode
    End Function

    ' The values a browser would submit: enabled inputs, checked radios, selected options and text areas.
    Public Function FormFields() As Dictionary(Of String, String)
        Dim Fields As New Dictionary(Of String, String)
        ' For select and textarea, the lazy group takes the content up to the matching close tag;
        ' an input has no close tag, so the optional group stays empty.
        For Each Tag As Match In Regex.Matches(Html, "<(input|select|textarea)\b([^>]*)>(?:(.*?)</\1>)?", RegexOptions.Singleline)
            Dim Attributes As Dictionary(Of String, String) = Attrs(Tag.Groups(2).Value)
            ' Unnamed and disabled controls are skipped, as a browser leaves them out of a submit.
            If Not Attributes.ContainsKey("name") OrElse Attributes.ContainsKey("disabled") Then Continue For
            Dim Value As String = If(Attributes.ContainsKey("value"), Attributes("value"), "")
            Select Case Tag.Groups(1).Value
                Case "input"
                    ' Unchecked radios are dropped so the checked one sets the group's name. Other
                    ' inputs submit their value attribute, or "" when it has none.
                    If Attributes.ContainsKey("type") AndAlso Attributes("type") = "radio" AndAlso Not Attributes.ContainsKey("checked") Then Continue For
                Case "select"
                    Dim Options = Regex.Matches(Tag.Groups(3).Value, "<option\b([^>]*)>").Cast(Of Match).Select(Function(o) Attrs(o.Groups(1).Value)).ToList
                    ' The first option marked selected wins, otherwise the first option; with no
                    ' options at all the value is "".
                    Dim Chosen = If(Options.FirstOrDefault(Function(o) o.ContainsKey("selected")), Options.FirstOrDefault)
                    Value = If(Chosen Is Nothing, "", Chosen("value"))
                Case "textarea"
                    ' Decoded, then one leading line break is dropped as HTML parsing does, and
                    ' every line break becomes CRLF, which browsers submit for text areas.
                    Value = Regex.Replace(Regex.Replace(HttpUtility.HtmlDecode(Tag.Groups(3).Value), "^\r?\n", ""), "\r?\n", vbCrLf)
            End Select
            Fields(Attributes("name")) = Value
        Next
        Return Fields
    End Function

    Private Shared Function Attrs(Text As String) As Dictionary(Of String, String)
        ' Names are lowercased and a repeated name keeps its first value; only double-quoted
        ' values are read, so a bare attribute such as disabled maps to "".
        Return Regex.Matches(Text, "([\w-]+)(?:=""([^""]*)"")?").Cast(Of Match).GroupBy(Function(m) m.Groups(1).Value.ToLower).
            ToDictionary(Function(g) g.Key, Function(g) HttpUtility.HtmlDecode(g.First.Groups(2).Value))
    End Function

    ' The rendered tag of the element with this id, or Nothing where the page did not render it.
    Public Function Element(ID As String) As String
        ' Returns only the first opening tag with exactly this id, not the element's content.
        Dim Found As Match = Regex.Match(Html, "<[a-z]+\b[^>]*\bid=""" & ID & """[^>]*>")
        Return If(Found.Success, Found.Value, Nothing)
    End Function

    Public Function IsDisabled(ID As String) As Boolean
        Dim Tag As String = Element(ID)
        ' Disabled means either the disabled attribute or the stLink2_Disabled marker somewhere in
        ' the tag.
        Return Tag.Contains("disabled=""disabled""") OrElse Tag.Contains("stLink2_Disabled")
    End Function

    Public Function IsShown(ID As String) As Boolean
        ' Shown means rendered at all; an element hidden only by style still counts as shown.
        Return Element(ID) IsNot Nothing
    End Function
End Class

' Rows for the tests, written straight to the site's PostgreSQL database.
Public Module Db
    Private ReadOnly ConnectionString As String = "Host=127.0.0.1;Username=postgres;Database=app;Port=" & If(Environment.GetEnvironmentVariable("DB_PORT"), "5433")

    Public Function Scalar(SQL As String, ParamArray Values() As Object) As Object
        Using conn As New NpgsqlConnection(ConnectionString)
            Using cmd As New NpgsqlCommand(SQL, conn)
                For i As Integer = 0 To Values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, Values(i))
                Next
                conn.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' A new folder with the given columns set (e.g. "PropagatePermissions", True); returns its id.
    Public Function AddFolder(Name As String, Optional ParentListID As Integer = 0, Optional Columns As Object() = Nothing) As Integer
        Dim Names As New List(Of String) From {"PasswordList", "ParentListID"}
        Dim Values As New List(Of Object) From {Name, ParentListID}
        ' Columns is a flat list of name, value pairs and needs an even length. For
        ' {"PropagatePermissions", True} the insert becomes (PasswordList, ParentListID,
        ' PropagatePermissions) VALUES (@p0, @p1, @p2).
        For i As Integer = 0 To If(Columns Is Nothing, 0, Columns.Length) - 1 Step 2
            Names.Add(CStr(Columns(i)))
            Values.Add(Columns(i + 1))
        Next
        ' RETURNING hands back the new id as the scalar; putting PasswordListID among Columns
        ' fixes the id instead.
        Return CInt(Scalar("INSERT INTO PasswordLists (" & String.Join(", ", Names) & ") VALUES (" &
            String.Join(", ", Names.Select(Function(n, i) "@p" & i)) & ") RETURNING PasswordListID", Values.ToArray))
    End Function

    Public Sub Grant(PasswordListID As Integer, UserID As String, Permissions As String)
        ' Values go in by column position: folder, user, permission letters.
        Scalar("INSERT INTO PasswordListPermissions VALUES (@p0, @p1, @p2)", PasswordListID, UserID, Permissions)
    End Sub

    Public Function NewUser() As String
        Return "user-" & Guid.NewGuid.ToString("N")
    End Function

    ' Runs Test with one SystemSettings column set to Value, then puts the column back.
    Public Sub WithSetting(Column As String, Value As Object, Test As Action)
        ' Column is placed in the SQL text, so it must name a real column; the old value is read
        ' first so it can be written back.
        Dim Old As Object = Scalar("SELECT " & Column & " FROM SystemSettings")
        Scalar("UPDATE SystemSettings SET " & Column & " = @p0", Value)
        Try
            Test()
        Finally
            ' Finally restores the value even when Test fails, so later tests see the setting
            ' unchanged.
            Scalar("UPDATE SystemSettings SET " & Column & " = @p0", Old)
        End Try
    End Sub
End Module

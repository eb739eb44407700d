Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql

''' <summary>
''' The site that start.sh serves (SITE_URL, SITE_DIR) and its database, reached as a browser and
''' the page's own tables are.
''' </summary>
Public Module Site
    Public ReadOnly Url As String = Environment.GetEnvironmentVariable("SITE_URL")
    Public ReadOnly Dir As String = Environment.GetEnvironmentVariable("SITE_DIR")
    Public Const PagePath As String = "/Billing/BillingParameter.aspx"

    Private Function ConnectionString() As String
        Return XDocument.Load(Path.Combine(Dir, "web.config")).Descendants("add").First(Function(e) e.@name = "CAS").@connectionString
    End Function

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using con As New NpgsqlConnection(ConnectionString()), cmd As New NpgsqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Lays anew one hospital of code c for a test class: outlet c with bill counter c, outlet c
    ''' & "x" without one, OP counter c & "o" and IP counter c & "i".
    ''' </summary>
    Public Sub CreateHospital(ByVal c As String)
        Scalar("DELETE FROM counter WHERE cn_code IN (@p0 || 'o', @p0 || 'i'); DELETE FROM billcounter WHERE bc_code = @p0;" &
            " DELETE FROM outlet WHERE ho_code = @p0; DELETE FROM multihospital WHERE mh_code = @p0; DELETE FROM hospital WHERE ho_code = @p0;" &
            " INSERT INTO pattype VALUES ('TP', 'Test Type') ON CONFLICT DO NOTHING;" &
            " INSERT INTO hospital (ho_code, hoc_desc, hoc_nonptdefault_ptcode, hoc_cinnumber) VALUES (@p0, 'Test', 'TP', 'CIN1');" &
            " INSERT INTO outlet VALUES (@p0, 'Test Outlet', @p0), (@p0 || 'x', 'No Counter', @p0);" &
            " INSERT INTO multihospital (mh_code, laboutlet, radoutlet) VALUES (@p0, @p0, @p0);" &
            " INSERT INTO billcounter (bc_code, ou_code, bcc_desc) VALUES (@p0, @p0, 'TEST COUNTER');" &
            " INSERT INTO counter (cn_code, cnc_desc, cnc_type) VALUES (@p0 || 'o', 'Test OP', 'O'), (@p0 || 'i', 'Test IP', 'I')", c)
    End Sub

    Public Function ErrorLog() As String
        Dim file As String = Path.Combine(Dir, "App_Data", "ErrorLog.txt")
        If Not IO.File.Exists(file) Then Return ""
        ' The site may be appending while the test reads.
        Using reader As New StreamReader(New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return reader.ReadToEnd()
        End Using
    End Function
End Module

''' <summary>One browser: its session cookie, the page it has open and the form's fields.</summary>
Public Class Browser
    Private ReadOnly _client As HttpClient
    Public Html As String

    Public Sub New(Optional ByVal followRedirects As Boolean = True)
        _client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = followRedirects})
    End Sub

    Public Function [Get](ByVal path As String) As HttpResponseMessage
        Dim response As HttpResponseMessage = _client.GetAsync(Site.Url & path).Result
        Html = response.Content.ReadAsStringAsync().Result
        Return response
    End Function

    Public Sub SignIn(ByVal hoCode As String, ByVal outletCode As String, ByVal counterCode As String)
        [Get]("/Login.aspx?HoCode=" & hoCode & "&OutletCode=" & outletCode & "&CounterCode=" & counterCode)
    End Sub

    ''' <summary>The values the form would post: text and hidden inputs, checked boxes, selected options.</summary>
    Public Function Fields() As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input([^>]*)>")
            Dim attributes As Dictionary(Of String, String) = Regex.Matches(input.Groups(1).Value, "(\w+)=""([^""]*)""").Cast(Of Match)().ToDictionary(Function(m) m.Groups(1).Value.ToLower(), Function(m) WebUtility.HtmlDecode(m.Groups(2).Value))
            Dim type As String = If(attributes.ContainsKey("type"), attributes("type"), "text")
            If Not attributes.ContainsKey("name") OrElse type = "submit" Then Continue For
            If type <> "checkbox" Then
                result(attributes("name")) = If(attributes.ContainsKey("value"), attributes("value"), "")
            ElseIf attributes.ContainsKey("checked") Then
                result(attributes("name")) = "on"
            End If
        Next
        For Each list As Match In Regex.Matches(Html, "<select name=""(\w+)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim selected As Match = Regex.Match(list.Groups(2).Value, "<option selected=""selected"" value=""([^""]*)""")
            If Not selected.Success Then selected = Regex.Match(list.Groups(2).Value, "<option value=""([^""]*)""")
            If selected.Success Then result(list.Groups(1).Value) = WebUtility.HtmlDecode(selected.Groups(1).Value)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Posts the form back with the changed fields; Nothing removes a field (an unchecked box).
    ''' With throughUpdatePanel it is UpdatePanel1's partial postback, and Html holds the delta.
    ''' </summary>
    Public Sub Post(ByVal changes As Dictionary(Of String, String), Optional ByVal eventTarget As String = "", Optional ByVal throughUpdatePanel As Boolean = False)
        Dim form As Dictionary(Of String, String) = Fields()
        form("__EVENTTARGET") = eventTarget
        For Each change As KeyValuePair(Of String, String) In changes
            If change.Value Is Nothing Then form.Remove(change.Key) Else form(change.Key) = change.Value
        Next
        Dim request As New HttpRequestMessage(HttpMethod.Post, Site.Url & PagePath)
        If throughUpdatePanel Then
            form("ScriptManager1") = "UpdatePanel1|" & eventTarget
            form("__ASYNCPOST") = "true"
            request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        End If
        request.Content = New FormUrlEncodedContent(form)
        Dim response As HttpResponseMessage = _client.SendAsync(request).Result
        Html = response.Content.ReadAsStringAsync().Result
    End Sub

    Public Sub Save(ByVal changes As Dictionary(Of String, String))
        changes("btnSave") = "Save [Alt+S]"
        Post(changes)
    End Sub
End Class

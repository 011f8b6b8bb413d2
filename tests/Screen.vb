Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

' The screen of the site that the test command started (SITE_URL, SITE_DIR), driven as a browser
' does it in full postbacks: signed in, its form posted back with every field it holds.
Public Class Screen
    Public Shared ReadOnly Site As String = Environment.GetEnvironmentVariable("SITE_URL")
    Public Shared ReadOnly AppData As String = IO.Path.Combine(Environment.GetEnvironmentVariable("SITE_DIR"), "App_Data")
    Public Shared ReadOnly Url As String = Site & "/Laundry/DressDeliveryTailor.aspx"
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    Public Html As String

    Public Sub New()
        Html = Post(Site & "/Login.aspx?ReturnUrl=%2fLaundry%2fDressDeliveryTailor.aspx", New Dictionary(Of String, String) From {{"UserCode", "tester"}})
    End Sub

    Private Function Post(address As String, form As Dictionary(Of String, String)) As String
        Dim response As HttpResponseMessage = client.PostAsync(address, New FormUrlEncodedContent(form)).Result
        response.EnsureSuccessStatusCode()
        Return response.Content.ReadAsStringAsync().Result
    End Function

    Public Function Fetch(address As String) As String
        Return client.GetStringAsync(address).Result
    End Function

    ' Posts the form back with the given name, value pairs over the values of its enabled fields.
    Public Sub PostBack(ParamArray fields() As String)
        Dim form As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input [^>]*>")
            If Not Regex.IsMatch(input.Value, "type=""(submit|button|image)""|disabled=") Then
                form(Attribute(input.Value, "name")) = If(Attribute(input.Value, "value"), "")
            End If
        Next
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Html = Post(Url, form)
    End Sub

    Public Function Input(name As String) As String
        Return Regex.Match(Html, "<input [^>]*name=""" & Regex.Escape(name) & """[^>]*>").Value
    End Function

    Public Shared Function Attribute(tag As String, name As String) As String
        Dim found As Match = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    Public Function Rows() As Integer
        Return Regex.Matches(Html, "<input name=""rptItemSelection\$ctl\d+\$txtIssued""").Count
    End Function

End Class

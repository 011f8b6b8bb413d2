Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction

        ' Sends a request with no signed-in user to the program's sign-in page, which brings the
        ' user back here afterwards, and ends the request.
        Public Sub CheckSession()
            ' HttpContext.Current lets this run from any class, not just a page. Session is only
            ' there when the handler asks for session state, as the history handler does with
            ' IRequiresSessionState.
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserCode") Is Nothing Then
                ' The current raw URL goes into ReturnUrl, encoded, so
                ' "/Laundry/DressDeliveryTailor.aspx" becomes
                ' "%2fLaundry%2fDressDeliveryTailor.aspx". True ends the request, so nothing after
                ' the call runs for a signed-out user.
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        ' Appends one line to App_Data/Log.txt. Logging never throws.
        Public Sub AddToLogFile(message As String, ex As Exception, info1 As String, info2 As String)
            Try
                ' The timestamp uses local time. Convert.ToString gives an empty field when ex is
                ' Nothing, and otherwise the exception's full text.
                Dim line As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " | " & Convert.ToString(ex) & " | " & info1 & " | " & info2
                ' DataDirectory is the App_Data folder on the site; the tests set it to a
                ' temporary folder. Any failure, such as that value being missing, lands in the
                ' empty Catch.
                File.AppendAllText(Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "Log.txt"), line & Environment.NewLine)
            Catch
            End Try
        End Sub

        Public Function ConvertToDate(text As String, ByRef result As Date, format As String) As Boolean
            ' Only the exact layout in invariant culture is accepted. Text in another layout, or a
            ' day that its month lacks, returns False.
            Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, result)
        End Function

        Public Sub RunScript(page As Page, script As String, Optional addScriptTag As Boolean = False)
            If (addScriptTag) Then
                ' The script is wrapped in a jQuery ready handler so it runs after the DOM loads.
                ' Without the flag it is registered as given.
                script = "$(document).ready(function() {   " & script & "});"
            End If
            ' A fresh Guid key keeps repeated calls from being skipped as duplicate blocks of the
            ' same type and key. True makes the manager add the script tags.
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), Guid.NewGuid().ToString(), script, True)
        End Sub

    End Class
End Namespace

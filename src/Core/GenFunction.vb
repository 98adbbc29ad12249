Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.Hosting

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ' Sends a request without a signed-in user to the sign-in page, which brings the user back after sign-in.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If Convert.ToString(context.Session("UserCode")) = "" Then
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        Public Sub ConvertToDate(ByVal DateText As String, ByRef ConvDate As Date, ByVal DateFormat As String)
            ConvDate = Date.ParseExact(DateText, DateFormat, CultureInfo.InvariantCulture)
        End Sub

        Public Function GetDateString(ByVal DateText As String, ByVal DateFormat As String) As String
            Return Date.Parse(DateText).ToString(DateFormat, CultureInfo.InvariantCulture)
        End Function

        ' Appends one entry to the log file that the LogFile setting names.
        Public Sub AddToLogFile(ByVal Message As String, ByVal exp As Exception, ByVal FormName As String, ByVal UserCode As String)
            Dim logFile As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
            File.AppendAllText(logFile, DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & " " & Message &
                " " & FormName & " " & UserCode & Environment.NewLine & exp.ToString() & Environment.NewLine)
        End Sub
    End Class
End Namespace

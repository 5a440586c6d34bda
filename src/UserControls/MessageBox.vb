Imports System.Web
Imports System.Web.UI

Namespace Pelravia.UserControls

    Public Class MessageBox

        Public Shared Sub Show(message As String)
            Dim page As Page = CType(HttpContext.Current.Handler, Page)
            ' The message doubles as the script key, so the same text shown twice in one request
            ' yields one alert.
            page.ClientScript.RegisterStartupScript(GetType(MessageBox), message, "alert(" & HttpUtility.JavaScriptStringEncode(message, True) & ");", True)
        End Sub

    End Class

End Namespace

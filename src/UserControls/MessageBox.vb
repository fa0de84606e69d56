Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Pelravia.UserControls

    ''' <summary>
    ''' Shows a message to the user in the uxMessage label of the current page's master page. The label
    ''' keeps it through later postbacks until the next Show; Show("") clears it.
    ''' </summary>
    Public Class MessageBox

        Public Shared Sub Show(ByVal text As String)
            Dim page As Page = HttpContext.Current.Handler
            Dim message As Label = page.Master.FindControl("uxMessage")
            message.Text = HttpUtility.HtmlEncode(text)
        End Sub
    End Class
End Namespace

Imports System.Web
Imports System.Web.UI

Namespace Pelravia.Common

    ''' <summary>
    ''' Shows a message as a browser alert when the response loads. Each non-empty message is
    ''' registered on the page being executed, in the order of the calls; an empty one shows nothing.
    ''' </summary>
    Public Class MessageBox
        Public Shared Sub Show(ByVal message As String)
            If String.IsNullOrEmpty(message) Then Return
            Dim page As Page = CType(HttpContext.Current.CurrentHandler, Page)
            page.ClientScript.RegisterStartupScript(GetType(MessageBox), Guid.NewGuid().ToString(), _
                "alert(" & HttpUtility.JavaScriptStringEncode(message, True) & ");", True)
        End Sub
    End Class

End Namespace

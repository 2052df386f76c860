' Stand-in for the lab's report renderer, served at ~/LabResult/ResultPrintPreview.aspx: it renders no report,
' it shows the Page parameter and one line for each row that the result screen put in Session("PrintData").
Imports System.Data
Imports System.Web
Imports System.Web.SessionState

Public Class ResultPrintPreviewStandIn
    Implements IHttpHandler, IReadOnlySessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim rows As DataTable = TryCast(context.Session("PrintData"), DataTable)
        context.Response.ContentType = "text/html"
        context.Response.Write("<html><body><h3>Print preview: " & HttpUtility.HtmlEncode(context.Request("Page")) & "</h3><ul>")
        If rows IsNot Nothing Then
            For Each row As DataRow In rows.Rows
                context.Response.Write("<li class=""PrintRow"">")
                For Each column As DataColumn In rows.Columns
                    context.Response.Write(column.ColumnName & "=" & HttpUtility.HtmlEncode(row(column).ToString()) & "; ")
                Next
                context.Response.Write("</li>")
            Next
        End If
        context.Response.Write("</ul></body></html>")
    End Sub
End Class

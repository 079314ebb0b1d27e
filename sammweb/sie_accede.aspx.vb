Partial Class forms_publica_sie_accede
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim web As New web
        Dim retorno As String
        ' Passes the HTTP_SCGID server variable and the fixed code "01" to str_autenticarXcodigo,
        ' which returns a string.
        retorno = web.str_autenticarXcodigo(Me.Request.ServerVariables.Get("HTTP_SCGID"), "01")
        ' An empty result writes nothing; any other result is written to the response unchanged.
        If retorno <> "" Then
            Me.Response.Write(retorno)
        End If

    End Sub
End Class

''' <summary>
''' Loads the resumenEquipo control, adds it to the page, then binds it to the query-string id.
''' </summary>
Public Class resumenEquipo
    Inherits System.Web.UI.Page

    Protected Sub Page_Load()
        Dim lctl As Componente = LoadControl("resumenEquipo.ascx")
        Controls.Add(lctl)
        lctl.s_enlazar(Request.QueryString("id"))
    End Sub
End Class

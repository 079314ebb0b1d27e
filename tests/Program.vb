''' <summary>
''' Runs three checks against a local server. One builds AppSammPlantillas from the first 32
''' characters of a page and expects a_idTecnico 7. Another builds it from a lone quote and expects
''' 0. The last expects a Soporte cell in the summary for id 3. The return value is the number of
''' failed checks.
''' </summary>
Module Program
    Function Main() As Integer
        Dim lcliente As New Net.WebClient
        lcliente.Headers("SCGID") = "c7"
        Dim lpruebas = {
            New samm_web.AppSammPlantillas(Left(lcliente.DownloadString("http://127.0.0.1:8080/sammweb/sie_accede.aspx"), 32)).a_idTecnico = 7,
            New samm_web.AppSammPlantillas("'").a_idTecnico = 0,
            lcliente.DownloadString("http://127.0.0.1:8080/sammcomponentes/resumenEquipo.aspx?id=3").Contains("<td>Soporte")}
        Dim lint_fallos = lpruebas.Count(Function(b) Not b)
        Console.WriteLine(lpruebas.Length - lint_fallos & " passed, " & lint_fallos & " failed")
        Return lint_fallos
    End Function
End Module

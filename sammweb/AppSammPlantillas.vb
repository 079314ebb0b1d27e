' Looks up the session row matching a token and keeps the id of the user who created that session
' as a read-only technician id.
Imports Microsoft.VisualBasic

Public Class AppSammPlantillas

    Public ReadOnly a_idTecnico As Integer
    Private a_strToken As String

    Public Sub New(ByVal p_strToken As String)
        Dim dtt_sesion As Data.DataTable
        dtt_sesion = capadatos.samm_datos.seg_sesion.f_dttseg_sesiones(
            "sesion='" & samcore.MiscelaneaBD.f_str_AsegurarSQL(p_strToken, False) & "'", "", "id_usuario_creo", "")
        ' Zero or several matching rows leave a_idTecnico at 0 and a_strToken at Nothing.
        If dtt_sesion.Rows.Count = 1 Then
            a_idTecnico = CInt(dtt_sesion.Rows(0).Item(0))
            a_strToken = p_strToken
        End If
    End Sub

End Class

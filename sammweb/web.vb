Imports System.Web

Public Class web
    Public Function str_autenticarXcodigo(ByVal p_strCodigo As String, ByVal p_strSistema As String) As String
        ' Adds one session row per user whose code matches, keyed by a new 32-hex-digit GUID, and
        ' reads the row back.
        For Each lrow As DataRow In capadatos.samm_datos.BD.f_dtt_consultar("INSERT INTO seg_sesion SELECT ?, id, ? FROM usuario WHERE codigo = ? RETURNING *",
                Guid.NewGuid.ToString("N"), p_strSistema, p_strCodigo).Rows
            ' Column 1 holds the user id, which f_int_usuarioActual reads later.
            HttpContext.Current.Session("idUsuario") = lrow(1)
            Return lrow(0)
        Next
        ' No user matched the code, so no session was created.
        Return ""
    End Function

    Public Shared Function f_int_usuarioActual() As Integer
        ' Returns 0 when no user id is stored in the session.
        Return CInt(HttpContext.Current.Session("idUsuario"))
    End Function
End Class

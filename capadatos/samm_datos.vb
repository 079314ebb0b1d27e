''' <summary>
''' Runs SQL against the App_Data SQLite file and returns the rows as a DataTable, binding any extra
''' values to the ? placeholders in order. seg_sesion builds its query text from fragments the
''' caller supplies. equ_equipo uses parameters to read one team's eid and its summary row.
''' </summary>
Public Class BD
    Public Shared Function f_dtt_consultar(ByVal p_strSQL As String, ParamArray p_valores() As Object) As DataTable
        ' Each call creates its own adapter; Fill opens and closes the connection itself.
        Dim ladp As New Mono.Data.Sqlite.SqliteDataAdapter(p_strSQL, "Data Source=App_Data/samm.db")
        f_dtt_consultar = New DataTable
        For Each lvalor In p_valores
            ' Unnamed parameters bind by position, so the values must follow the order of the ?
            ' marks.
            ladp.SelectCommand.Parameters.AddWithValue(Nothing, lvalor)
        Next
        ladp.Fill(f_dtt_consultar)
    End Function
End Class

Public Class seg_sesion
    Public Shared Function f_dttseg_sesiones(ByVal p_strFiltro As String, ByVal p_strOrden As String, ByVal p_strColumnas As String, ByVal p_strAgrupar As String) As DataTable
        ' Fragments are pasted in as given; for columns "id", filter "activo=1" and empty order
        ' and group, the query is "SELECT id FROM seg_sesion WHERE activo=1".
        Return BD.f_dtt_consultar("SELECT " & p_strColumnas & " FROM seg_sesion WHERE " & p_strFiltro &
            If(p_strAgrupar = "", "", " GROUP BY " & p_strAgrupar) & If(p_strOrden = "", "", " ORDER BY " & p_strOrden))
    End Function
End Class

Public Class equ_equipo
    Private a_str_eid As String

    Public Sub New(ByVal p_id As Integer, ByVal p_idUsuario As Integer)
        ' If several rows match, the last eid wins; if none match, a_str_eid stays Nothing.
        For Each lrow As DataRow In BD.f_dtt_consultar("SELECT eid FROM equ_equipo WHERE id = ?", p_id).Rows
            a_str_eid = lrow(0)
        Next
    End Sub

    Public Function f_str_getEid() As String
        Return a_str_eid
    End Function

    Public Shared Function f_dtt_resumenEquipo(ByVal p_id As Integer, ByVal p_eid As String) As DataTable
        Return BD.f_dtt_consultar("SELECT * FROM equ_equipo WHERE id = ? AND eid = ?", p_id, p_eid)
    End Function
End Class

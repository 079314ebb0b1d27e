Namespace Global.samcore
    Public Class MiscelaneaBD
        Public Shared Function f_str_AsegurarSQL(p_strValor As String, p_blnRecortar As Boolean) As String
            Return Replace(If(p_blnRecortar, Trim(p_strValor), p_strValor), "'", "''")
        End Function
    End Class
End Namespace

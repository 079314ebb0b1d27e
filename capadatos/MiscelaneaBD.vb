Namespace Global.samcore
    Public Class MiscelaneaBD
        ''' <summary>
        ''' Doubles every single quote for use inside a quoted SQL literal, trimming first only when
        ''' asked.
        ''' </summary>
        Public Shared Function f_str_AsegurarSQL(ByVal p_strValor As String, ByVal p_blnRecortar As Boolean) As String
            Return Replace(If(p_blnRecortar, Trim(p_strValor), p_strValor), "'", "''")
        End Function
    End Class
End Namespace

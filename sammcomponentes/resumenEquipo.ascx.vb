''' <summary>
''' Builds the equipment object for the given id and current user, queries a summary table with the
''' id and that object's f_str_getEid value, and binds it to the grid.
''' </summary>
Public Class controles_equ_inc_resumenEquipo
    Inherits samm_componentes.Componente

    Public Overrides Sub s_enlazar(ByVal p_id As Integer)
        Dim ltbl_datos As DataTable
        MyBase.s_enlazar(p_id)
        ' Saved in the inherited field, which both calls below read.
        a_int_idRegistro = p_id

        Dim la_equipo As New capadatos.samm_datos.equ_equipo(a_int_idRegistro, samm_web.web.f_int_usuarioActual)
    
        ' Needs the object built above, since it supplies the second argument.
        ltbl_datos = capadatos.samm_datos.equ_equipo.f_dtt_resumenEquipo(a_int_idRegistro, la_equipo.f_str_getEid)
        grd.DataSource = ltbl_datos
        grd.DataBind()


    End Sub

End Class

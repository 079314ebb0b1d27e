''' <summary>
''' Base user control that keeps the record id passed to s_enlazar for subclasses.
''' </summary>
Public Class Componente
    Inherits System.Web.UI.UserControl

    Protected a_int_idRegistro As Integer

    Public Overridable Sub s_enlazar(ByVal p_id As Integer)
        a_int_idRegistro = p_id
    End Sub
End Class

' Lets callers pass the form a result string through a write-only property that stores it in
' xResultado.
Namespace Delegacionesv2
Partial Public Class FormAsignaNIEBusqueda
    Inherits Formbase

    ''' <summary>
    ''' There is no getter, so code inside the class reads the value through xResultado.
    ''' </summary>
    Public WriteOnly Property Resultado As String
        Set(value As String)
            xResultado = value
        End Set
    End Property

    Private Sub FormAsignaNIEBusqueda_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


End Class
End Namespace

' Closes the form from its close button, calling Close a second time if the first call throws.
Namespace Delegacionesv2
Public Class Formbase

    Private Sub BtnCerrarForm_Click(sender As Object, e As EventArgs) Handles BtnCerrarForm.Click
        Try
            Me.Close()
        Catch ex As Exception

            Me.Close()
        End Try


    End Sub
End Class
End Namespace

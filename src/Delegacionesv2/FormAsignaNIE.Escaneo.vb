' Three button handlers each fill the fichareg record of a new Escanear dialog from this form's
' fields and show it modally. They differ only in the Resumen text and in how TipoDocumento is
' chosen. Each handler needs txtRegistro to hold exactly 11 characters, takes the year, date and
' capture time from the clock, and disposes the dialog in Finally. StrZero and its helpers turn an
' integer into a fixed-width string padded with zeros.
Imports CtsKinetMoldes
Imports DevExpress.XtraEditors.Controls
Imports Vintasoft.Imaging
Imports DevExpress.XtraBars.Docking2010.Customization

Namespace Delegacionesv2
Partial Public Class FormAsignaNIE
    Inherits Formbase

    Private Sub BtnSolicitud_Click(sender As Object, e As EventArgs) Handles BtnSolicitud.Click

        ' The dialog is created before Try so that Finally can dispose it on every path, including
        ' the one where the length check fails and it is never shown.
        Dim Frm9 As New Escanear

        Try
            ' The length must be exactly 11; shorter and longer values both go to the message
            ' branch.
            If txtRegistro.Text.Length = 11 Then
                Frm9.lbldniper.Text = lbldniper.Text
                Frm9.lbldeleg.Text = lbldeleg.Text
                Frm9.fichareg.Anio = Date.Now.Year
                ' The name is built as "A B,C": the surnames are separated by a space, and a comma
                ' with no space comes before the first name.
                Frm9.fichareg.ApeNom = Txtape1.Text & " " & txtape2.Text & "," & txtnombre1.Text
                Frm9.fichareg.DepEnt = 17
                Frm9.fichareg.Destino = "T. Oficio"
                Frm9.fichareg.DNI = txtcif.Text
                Frm9.fichareg.Fecha = Date.Now.Date
                Frm9.fichareg.FechaCaptura = Date.Now
                ' Val reads only the leading number, so "12x" counts as 12 and text such as "abc"
                ' gives 0. A positive value sets Ncoleg and replaces the Destino string with 3.
                If Val(Letrado.Text) > 0 Then
                    Frm9.fichareg.Ncoleg = Letrado.Text
                    Frm9.fichareg.Destino = 3
                End If

                Frm9.fichareg.NEXPNIE = txtRegistro.Text
                Frm9.fichareg.OficinaEnt = lbldeleg.Text
                Frm9.fichareg.Origen = 2
                Frm9.fichareg.ProgEntrada = "REG Deleg.N"

                Frm9.fichareg.Resumen = "Solicitud J.G. - " & txtRegistro.Text

                Frm9.fichareg.Seguridad = 3
                ' Indexes 0, 1 and 2 map to TipoDocumento 10, 11 and 13, and index 1 also replaces
                ' the Resumen. Any other index, such as -1 with nothing selected, leaves
                ' TipoDocumento unassigned here.
                If RadioGroup1.SelectedIndex = 0 Then
                    Frm9.fichareg.TipoDocumento = 10
                End If
                If RadioGroup1.SelectedIndex = 1 Then
                    Frm9.fichareg.TipoDocumento = 11
                    Frm9.fichareg.Resumen = "Peticion NIE - " & txtRegistro.Text
                End If
                If RadioGroup1.SelectedIndex = 2 Then
                    Frm9.fichareg.TipoDocumento = 13
                End If

                Frm9.fichareg.TipoFichero = 1
                Frm9.fichareg.TipoOrigen = 1
                Frm9.fichareg.TipoRemitente = 2
                Frm9.fichareg.USER_REG = lbldniper.Text


                Frm9.fichareg.EstadoElv = "TD008"
                ' The dialog is modal, so Finally disposes it only after the user closes it.
                Frm9.ShowDialog()
            Else
                MsgBox("Se debe perdi NIE Primero")
            End If

        Catch ex As Exception
            MsgBox("Error" & "-" & ex.ToString)
        Finally
            Frm9.Dispose()
        End Try


    End Sub
    ''' <summary>
    ''' This does the same as BtnSolicitud_Click but uses a fixed TipoDocumento of 1 and an "Otros"
    ''' summary.
    ''' </summary>
    Private Sub BtnOtros_Click(sender As Object, e As EventArgs) Handles BtnOtros.Click
        Dim Frm9 As New Escanear
        Try

            If txtRegistro.Text.Length = 11 Then
                Frm9.lbldniper.Text = lbldniper.Text
                Frm9.lbldeleg.Text = lbldeleg.Text
                Frm9.fichareg.Anio = Date.Now.Year
                Frm9.fichareg.ApeNom = Txtape1.Text & " " & txtape2.Text & "," & txtnombre1.Text
                Frm9.fichareg.DepEnt = 17
                Frm9.fichareg.Destino = "T. Oficio"
                Frm9.fichareg.DNI = txtcif.Text
                Frm9.fichareg.Fecha = Date.Now.Date
                Frm9.fichareg.FechaCaptura = Date.Now
                If Val(Letrado.Text) > 0 Then
                    Frm9.fichareg.Ncoleg = Letrado.Text
                    Frm9.fichareg.Destino = 3
                End If

                Frm9.fichareg.NEXPNIE = txtRegistro.Text
                Frm9.fichareg.OficinaEnt = lbldeleg.Text
                Frm9.fichareg.Origen = 2
                Frm9.fichareg.ProgEntrada = "REG Deleg.N"
                Frm9.fichareg.Resumen = "Otros - " & txtRegistro.Text
                Frm9.fichareg.Seguridad = 3
                Frm9.fichareg.TipoDocumento = 1
                Frm9.fichareg.TipoFichero = 1
                Frm9.fichareg.TipoOrigen = 1
                Frm9.fichareg.TipoRemitente = 2
                Frm9.fichareg.USER_REG = lbldniper.Text
                Frm9.fichareg.EstadoElv = "TD008"
                Frm9.ShowDialog()
            Else
                MsgBox("Se debe perdi NIE Primero")
            End If

        Catch ex As Exception
            MsgBox("Error" & "-" & ex.ToString)
        Finally
            Frm9.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' This does the same as BtnOtros_Click, including TipoDocumento 1, and differs only in its
    ''' Resumen text.
    ''' </summary>
    Private Sub BtnSetencia_Click(sender As Object, e As EventArgs) Handles BtnSetencia.Click
        Dim Frm9 As New Escanear
        Try

            If txtRegistro.Text.Length = 11 Then
                Frm9.lbldniper.Text = lbldniper.Text
                Frm9.lbldeleg.Text = lbldeleg.Text
                Frm9.fichareg.Anio = Date.Now.Year
                Frm9.fichareg.ApeNom = Txtape1.Text & " " & txtape2.Text & "," & txtnombre1.Text
                Frm9.fichareg.DepEnt = 17
                Frm9.fichareg.Destino = "T. Oficio"
                Frm9.fichareg.DNI = txtcif.Text
                Frm9.fichareg.Fecha = Date.Now.Date
                Frm9.fichareg.FechaCaptura = Date.Now
                If Val(Letrado.Text) > 0 Then
                    Frm9.fichareg.Ncoleg = Letrado.Text
                    Frm9.fichareg.Destino = 3
                End If

                Frm9.fichareg.NEXPNIE = txtRegistro.Text
                Frm9.fichareg.OficinaEnt = lbldeleg.Text
                Frm9.fichareg.Origen = 2
                Frm9.fichareg.ProgEntrada = "REG Deleg.N"
                Frm9.fichareg.Resumen = "Sentencia DEFENDIDO - " & txtRegistro.Text
                Frm9.fichareg.Seguridad = 3
                Frm9.fichareg.TipoDocumento = 1
                Frm9.fichareg.TipoFichero = 1
                Frm9.fichareg.TipoOrigen = 1
                Frm9.fichareg.TipoRemitente = 2
                Frm9.fichareg.USER_REG = lbldniper.Text
                Frm9.fichareg.EstadoElv = "TD008"
                Frm9.ShowDialog()
            Else
                MsgBox("Se debe perdi NIE Primero")
            End If

        Catch ex As Exception
            MsgBox("Error" & "-" & ex.ToString)
        Finally
            Frm9.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' StrZero has no As clause, so it returns Object. It prepends aZeros zeros and keeps the
    ''' rightmost aZeros characters. For example, 42 with width 5 gives "0000042" and then "00042".
    ''' Wider numbers lose their leading digits: 123456 with width 3 gives "456".
    ''' </summary>
    Public Function StrZero(ByVal aNumero As Integer, ByVal aZeros As Integer)

        Return AboRight(Replicate("0", aZeros) + IntToStr(aNumero), aZeros)

    End Function
    Public Function Replicate(ByVal aChar As String, ByVal aNumber As Integer) As String

        ' StrDup repeats only the first character of aChar.
        Return StrDup(aNumber, aChar)

    End Function
    ''' <summary>
    ''' AboRight has no declared type, so it returns Object. It gives the last aNumber characters,
    ''' or an empty string when the input is shorter than aNumber.
    ''' </summary>
    Public Function AboRight(ByVal aString As String, ByVal aNumber As Integer)

        Dim lIndex As Integer

        ' lIndex is the 1-based start of the tail. For "ab" with aNumber 5 it is -2, so the result
        ' is "". For equal lengths it is 1, so the whole string is returned.
        lIndex = aString.Length - aNumber + 1

        If lIndex > 0 Then
            Return Mid(aString, aString.Length - aNumber + 1, aNumber)
        Else
            Return ""
        End If

    End Function
    ''' <summary>
    ''' ToString uses the current culture, so a negative number keeps its sign. StrZero(-5, 3)
    ''' therefore yields "0-5".
    ''' </summary>
    Public Function IntToStr(ByVal aInteger As Integer) As String

        Return aInteger.ToString

    End Function

End Class
End Namespace

Imports System.IO
Imports Delegacionesv2
Imports iTextSharp.text.pdf

''' <summary>
''' Scanning a document into the entry register, in the scanning window as the screens open it.
''' </summary>
Public Class EscanearTests
    ''' <summary>
    ''' The runner makes the test assembly's folder the current one; the program's Windows paths are
    ''' under its working folder (WORKDIR of test.sh), where the other tests run too.
    ''' </summary>
    Public Sub New()
        Environment.CurrentDirectory = If(Environment.GetEnvironmentVariable("WORKDIR"), Environment.CurrentDirectory)
    End Sub

    ''' <summary>
    ''' Opens the scanning window as Colegiados' "Escanear Contrato Firma Dig." does for lawyer 101,
    ''' scans the feeder there and hands the window to enEl.
    ''' </summary>
    Private Sub Escanea(ByVal enEl As Action(Of Escanear))
        Entrar().BtnColegiados.PerformClick()
        Dim colegiados As FormContColegiados = My.Forms.FormContColegiados
        colegiados.Letrado.Text = "101"
        ConDialogos(Sub() colegiados.BtnNuevoReg.PerformClick(),
                    Sub(f)
                        Dim esc As Escanear = CType(f, Escanear)
                        esc.TsbPDF.PerformClick()
                        enEl(esc)
                    End Sub)
        colegiados.Close()
    End Sub

    ''' <summary>
    ''' A page drawn on a white sheet, as PNG: by dibujo, or by a document's own PrintPage (Mono
    ''' prints only to CUPS printers, and with none here Print stops before the page).
    ''' </summary>
    Private Function Pagina(ByVal dibujo As Action(Of Drawing.Graphics)) As Byte()
        Using hoja As New Drawing.Bitmap(850, 1100), png As New MemoryStream()
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(hoja)
                g.Clear(Drawing.Color.White)
                dibujo(g)
            End Using
            hoja.Save(png, Drawing.Imaging.ImageFormat.Png)
            Return png.ToArray()
        End Using
    End Function

    Private Function Pagina(ByVal doc As Drawing.Printing.PrintDocument) As Byte()
        Return Pagina(Sub(g) GetType(Drawing.Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                          Invoke(doc, {New Drawing.Printing.PrintPageEventArgs(g, Drawing.Rectangle.Empty, Drawing.Rectangle.Empty, Nothing)}))
    End Function

    <Fact>
    Public Sub El_contrato_escaneado_se_ve_y_registrarlo_se_detiene_en_la_licencia_de_ABCpdf()
        Dim escaneado As String = Nothing
        Escanea(Sub(esc)
                    escaneado = esc.txtFichero.Text
                    Assert.Equal(2, esc.PdfViewer1.PageCount)
                    ' Quitar answered No keeps the scan, and shows it.
                    ConDialogos(Sub() esc.btnQuitar.PerformClick(), Sub(d) d.DialogResult = DialogResult.No)
                    Assert.Equal(2, esc.PdfViewer1.PageCount)
                    Assert.Throws(Of ComponentModel.LicenseException)(Sub() esc.tsbRegistrar.PerformClick())
                    Assert.Equal("", esc.txtNumeroRegistro.Text)
                    Assert.Equal(escaneado, esc.txtFichero.Text)
                End Sub)

        Assert.Equal(2, New PdfReader(escaneado).NumberOfPages)
    End Sub

    ''' <summary>
    ''' Registered through Button1 ("Ver", hidden in the designer; Registrar stops at ABCpdf's
    ''' refusal), with the register number set as Registrar shows it: the stamp that Sello offers
    ''' to print bears the number and the registration's date and time, and the label that
    ''' Etiqueta offers bears the number, the registration's date and time and the summary.
    ''' </summary>
    <Fact>
    Public Sub El_sello_y_la_etiqueta_llevan_los_datos_del_registro()
        Dim sello As Byte() = Nothing, etiqueta As Byte() = Nothing
        Dim selloEsperado As Byte() = Nothing, etiquetaEsperada As Byte() = Nothing
        Escanea(Sub(esc)
                    esc.Button1.Visible = True
                    esc.Button1.PerformClick()
                    esc.txtNumeroRegistro.Text = "E-2026-000123"
                    ConDialogos(Sub() esc.tsbSello.PerformClick(), Sub(d) sello = Pagina(esc.PrintDialog2.Document))
                    ConDialogos(Sub() esc.tsbEtiqueta.PerformClick(), Sub(d) etiqueta = Pagina(esc.PrintDialog1.Document))
                    Dim fecha As Date = CDate(esc.txtFechaRegistro.Text)
                    Dim letra As New Drawing.Font("Microsoft Sans Serif", 12)
                    selloEsperado = Pagina(Sub(g)
                                               g.DrawImage(Drawing.Image.FromFile("c:/delegaciones/escudo.png"), 475, 130)
                                               g.DrawString("E-2026-000123", letra, Drawing.Brushes.Black, 600, 202)
                                               g.DrawString(fecha.ToString("dd/MM/yyyy"), letra, Drawing.Brushes.Black, 495, 250)
                                               g.DrawString(fecha.ToString("HH:mm:ss"), letra, Drawing.Brushes.Black, 625, 250)
                                           End Sub)
                    etiquetaEsperada = Pagina(Sub(g)
                                                  g.DrawString("E-2026-000123", letra, Drawing.Brushes.Black, 100, 100)
                                                  g.DrawString(esc.txtFechaRegistro.Text, letra, Drawing.Brushes.Black, 100, 125)
                                                  g.DrawString("Contrato letrado - 101", letra, Drawing.Brushes.Black, 100, 150)
                                              End Sub)
                End Sub)

        Assert.Equal(selloEsperado, sello)
        Assert.Equal(etiquetaEsperada, etiqueta)
    End Sub
End Class

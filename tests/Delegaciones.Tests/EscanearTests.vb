Imports System.IO
Imports System.Text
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

    <Fact>
    Public Sub El_contrato_escaneado_se_registra_y_su_recibo_lleva_el_numero()
        Entrar().BtnColegiados.PerformClick()
        Dim colegiados As FormContColegiados = My.Forms.FormContColegiados
        colegiados.Letrado.Text = "101"
        Dim desde As Date = Date.Now.AddSeconds(-1)
        Dim escaneado As String = Nothing, numero As String = Nothing, paginas As Integer
        ConDialogos(Sub() colegiados.BtnNuevoReg.PerformClick(),
                    Sub(f)
                        Dim esc As Escanear = CType(f, Escanear)
                        esc.TsbPDF.PerformClick()
                        escaneado = esc.txtFichero.Text
                        paginas = esc.PdfViewer1.PageCount
                        ConDialogos(Sub() esc.tsbRegistrar.PerformClick())
                        numero = esc.txtNumeroRegistro.Text
                        ConDialogos(Sub() esc.tsbJustificante.PerformClick())
                    End Sub)

        Assert.Equal(2, New PdfReader(escaneado).NumberOfPages)
        Assert.Equal(2, paginas)
        Assert.Equal("Contrato letrado - 101", Servidor("SELECT Resumen FROM REGES.dbo.RegistroEntradaFicha WHERE NumeroRegistro = @v", numero))
        Dim recibo As FileInfo = New DirectoryInfo(Path.GetTempPath()).GetFiles("recibo*.pdf").
            Where(Function(r) r.LastWriteTime >= desde).OrderBy(Function(r) r.LastWriteTime).Last()
        Dim contenido As String = Encoding.ASCII.GetString(New PdfReader(recibo.FullName).GetPageContent(1))
        Assert.Contains("(" & numero & ")", contenido)
        colegiados.Close()
    End Sub
End Class

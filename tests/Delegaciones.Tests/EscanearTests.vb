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

    <Fact>
    Public Sub El_contrato_escaneado_se_ve_y_registrarlo_se_detiene_en_la_licencia_de_ABCpdf()
        Dim escaneado As String = Nothing
        Escanea(Sub(esc)
                    escaneado = esc.txtFichero.Text
                    Assert.Equal(2, esc.PdfViewer1.PageCount)
                    Assert.Throws(Of ComponentModel.LicenseException)(Sub() esc.tsbRegistrar.PerformClick())
                    Assert.Equal("", esc.txtNumeroRegistro.Text)
                    Assert.Equal(escaneado, esc.txtFichero.Text)
                End Sub)

        Assert.Equal(2, New PdfReader(escaneado).NumberOfPages)
    End Sub
End Class

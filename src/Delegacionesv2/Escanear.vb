' Scans paper documents through TWAIN or picks an existing PDF, shows the result in an embedded
' viewer, and registers it with the delegation web service. comenzarEscaneado or
' comenzarEscaneado2 start acquisition. ImageAcquired writes each page to the shared nombrefichero
' path. ScanCompleted loads that file and enables the follow-up buttons. tsbRegistrar_ItemClick
' compresses the file, uploads it with the shared fichareg record, and stores the returned number
' in txtNumeroRegistro and hora. The receipt, label and seal printers read those values back.
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Vintasoft.Twain
Imports WebSupergoo.ABCpdf10
Imports WebSupergoo.ABCpdf10.Operations

Namespace Delegacionesv2
Public Class Escanear

#Region "Declaraciones"

    Dim xFormularioPadre As Object
    Dim flagPaginaBlanco As Boolean = False
    Dim flagNinguaPaginaBlanco As Boolean = True

    Private isTwain2Available As Boolean = True

#End Region


    Public WriteOnly Property FormularioPadre() As Object
        Set(ByVal value As Object)
            xFormularioPadre = value
        End Set
    End Property

    Private conn As New connabog
    ''' <summary>
    ''' Initial temp path in upper case, with any ".TMP" in the built string turned into ".PDF".
    ''' Every scan start overwrites it with a fresh lower-case ".pdf" path before Acquire.
    ''' </summary>
    Private nombrefichero As String = Replace(UCase(Path.GetTempPath & conn.nombreFicheroAleatorio() & ".PDF"), ".TMP", ".PDF")
    ''' <summary>
    ''' Declared as String but used as a counter. With VB implicit conversion, "0" + 1 is stored
    ''' back as "1", so after two acquired images it holds "2".
    ''' </summary>
    Private numPagina As String
    Public Oficina As String
    Public Departamento As String
    Public Fechacaptura As String
    Public VersionNT As String
    Public Organo As String = "CYROBEX"
    Public ES As String = "E"
    Public EXPtipo As String
    ''' <summary>
    ''' Not read or written by any method in this class beyond its initializer.
    ''' </summary>
    Private contadorDocumentos As Integer = 1
    Private filas As Integer
    ''' <summary>
    ''' Not read or written by any method in this class beyond its initializer.
    ''' </summary>
    Private codigoInteresado As Integer = 0
    ''' <summary>
    ''' Registration moment as yyyyMMddHHmmss. It is set only by Button1_Click and
    ''' tsbRegistrar_ItemClick, and the seal printout slices it by character position.
    ''' </summary>
    Private hora As String
    ''' <summary>
    ''' Defaults to "EE06". Choosing a file through ToolStripLabel1 switches it to "EE01".
    ''' </summary>
    Private tipodoc As String = "EE06"
    ''' <summary>
    ''' Registration record shared by registration, receipt and printing. ApeNom, USER_REG and
    ''' NEXPNIE are read here but never assigned in this class, so they must already be filled on
    ''' this public field before registering.
    ''' </summary>
    Public fichareg As New ServDelegaciones.RegistroEntradaFicha


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Replacing the WithEvents field re-binds every Handles VSTwain1.* method to the new
        ' instance. Each scan start then turns TWAIN 2 compatibility back off.
        VSTwain1 = New Vintasoft.Twain.VSTwain
        VSTwain1.IsTwain2Compatible = True
    End Sub


    ''' <summary>
    ''' Single-sided scan. It differs from comenzarEscaneado2 only in DuplexEnabled = False.
    ''' </summary>
    Private Sub comenzarEscaneado()
        Dim conn As New connabog
        Try
            VSTwain1.IsTwain2Compatible = False
            VSTwain1.StartDevice()
            ' If the user cancels source selection, nothing else runs and no file is produced.
            If VSTwain1.SelectSource() Then
                VSTwain1.ShowUI = False
                VSTwain1.DisableAfterAcquire = True
                ' With MaxImages = 1 and AutoCleanBuffer, the buffer keeps only the latest page,
                ' so ImageAcquired can always read index 0.
                VSTwain1.MaxImages = 1
                VSTwain1.AutoCleanBuffer = True
                VSTwain1.PdfMultiPage = True
                VSTwain1.PdfACompatible = True
                VSTwain1.OpenDataSource()
                ' Unit, pixel type, resolution and duplex are TWAIN capabilities, so they are set
                ' only after OpenDataSource has opened the source.
                VSTwain1.UnitOfMeasure = UnitOfMeasure.Inches
                VSTwain1.PixelType = Vintasoft.Twain.PixelType.Gray
                VSTwain1.Resolution = 100
                VSTwain1.DuplexEnabled = False
                Dim alimentador As Boolean = VSTwain1.FeederPresent
                If alimentador Then
                    ' -1 asks the source for an unlimited number of transfers, so the feeder keeps
                    ' going until it runs out of sheets.
                    VSTwain1.XferCount = -1
                    VSTwain1.FeederEnabled = True
                    VSTwain1.AutoFeed = True
                End If
                ' Without a feeder the glass is scanned.
                If alimentador AndAlso Not VSTwain1.FeederLoaded Then
                    MsgBox("El escaner no tiene documentos", MsgBoxStyle.Information)
                Else
                    ' A new temp name per run keeps pages from a previous scan out of this file.
                    nombrefichero = Path.GetTempPath & conn.nombreFicheroAleatorio() & ".pdf"
                    numPagina = 0
                    VSTwain1.Acquire()
                End If
            End If
        Catch ex As TwainException
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Fired once per page. Every page is saved to the same nombrefichero, and the PdfMultiPage
    ''' setting lets that file hold several pages.
    ''' </summary>
    Private Sub VSTwain1_ImageAcquired(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSTwain1.ImageAcquired
        Dim pImagen As Bitmap = VSTwain1.GetImage(0)
        Dim Stream As New MemoryStream()
        ' Resets the bitmap's DPI metadata to 72 before the in-memory BMP copy. It does not change
        ' the pixels saved by SaveImage just before.
        pImagen.SetResolution(72, 72)
        numPagina = numPagina + 1
        VSTwain1.SaveImage(0, nombrefichero)
        pImagen.Save(Stream, Imaging.ImageFormat.Bmp)
        Stream.Dispose()
        pImagen.Dispose()
    End Sub


    Private Sub TsbPDF_Click(sender As Object, e As EventArgs)
        comenzarEscaneado()
    End Sub

    Private Sub btnQuitar_Click(sender As Object, e As EventArgs)
        PdfViewer1.ClearSelection()
        If MsgBox("¿Desea descartar el fichero que acaba de escanear?", MsgBoxStyle.Question + vbYesNo) = MsgBoxResult.Yes Then
            quitarFichero()
        Else : PdfViewer1.LoadDocument(txtFichero.Text)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Creates a new service proxy on every call, authenticated with the client certificate chosen
    ''' from lbldniper. Each lookup therefore costs a full web-service round trip.
    ''' </summary>
    Public Function getParametro(ByVal clave As String) As String
        Dim servicio As New ServDelegaciones.Delegaciones
        Dim certificado As X509Certificate2
        Dim conn As New connabog
        certificado = conn.certificado(lbldniper.Text)
        servicio.ClientCertificates.Add(certificado)
        Dim resultado As String = servicio.getParametro(clave)
        Return resultado
    End Function

    ''' <summary>
    ''' Returns the toolbar to its "nothing loaded" state: only scanning stays enabled. It does not
    ''' touch the viewer, so callers load the blank PDF themselves when needed.
    ''' </summary>
    Private Sub quitarFichero()
        txtFichero.Text = ""
        btnQuitar.Enabled = False
        btnVer.Enabled = False
        TsbPDF.Enabled = True
        tsbJustificante.Enabled = False
        tsbJustificante.Enabled = False
        tsbEtiqueta.Enabled = False
        tsbSello.Enabled = False
    End Sub


    ''' <summary>
    ''' Stamps the registration number, date, office, department and summary onto page 1 of the
    ''' template and writes the result to outputFile. It then opens that file with verFichero.
    ''' </summary>
    Private Sub GenerarRecibo(ByVal sourceFile As String, ByVal outputFile As String, Optional ByVal font As BaseFont = Nothing, Optional ByVal fontSize As Single = 12, Optional ByVal fontColor As BaseColor = Nothing, Optional ByVal fontOpacity As Single = 0.3, Optional ByVal rotation As Single = 0.0)

        Dim reader As PdfReader = Nothing
        Dim stamper As PdfStamper = Nothing
        Dim graphicsState As PdfGState = Nothing
        Dim overPdfContent As PdfContentByte = Nothing
        Dim size As iTextSharp.text.Rectangle = Nothing
        Dim numberOfPages As Integer = 0
        Try
            reader = New PdfReader(sourceFile)
            ' Computed from page 1, but the stamping below uses coordinates from the service, not
            ' this size.
            size = reader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(reader, New FileStream(outputFile, FileMode.Create))

            ' Cp1252 without embedding, so accented Spanish characters in the summary can be
            ' encoded with the standard Helvetica font.
            If font Is Nothing Then font = BaseFont.CreateFont(BaseFont.HELVETICA, "Cp1252", False)
            If fontColor Is Nothing Then fontColor = BaseColor.BLACK

            graphicsState = New PdfGState()
            ' The default 0.3 makes the stamped text 30% opaque. Pass 1 for solid text.
            graphicsState.FillOpacity = fontOpacity
            graphicsState.StrokeOpacity = fontOpacity

            numberOfPages = reader.NumberOfPages

            overPdfContent = stamper.GetOverContent(1)
            With overPdfContent
                .SaveState()

                .SetGState(graphicsState)
                .SetColorFill(fontColor)

                .BeginText()
                .SetFontAndSize(font, fontSize)
                .SetTextMatrix(30, 30)

                ' Each X/Y pair is fetched from the service by parameter name and converted with
                ' CType. That makes ten service calls per receipt, and the strings must parse as
                ' numbers in the current culture. Any failure lands in the Catch and no receipt is
                ' opened.
                .ShowTextAligned(Element.ALIGN_TOP, txtNumeroRegistro.Text, CType(getParametro("reciboregistrocoordenadax"), Single), CType(getParametro("reciboregistrocoordenaday"), Single), rotation)
                .ShowTextAligned(Element.ALIGN_TOP, txtFechaRegistro.Text, CType(getParametro("recibofechacoordenadax"), Single), CType(getParametro("recibofechacoordenaday"), Single), rotation)
                .ShowTextAligned(Element.ALIGN_TOP, fichareg.OficinaEnt, CType(getParametro("recibointeresadocoordenadax"), Single), CType(getParametro("recibointeresadocoordenaday"), Single), rotation)
                .ShowTextAligned(Element.ALIGN_TOP, fichareg.DepEnt, CType(getParametro("recibodepartamentocoordenadax"), Single), CType(getParametro("recibodepartamentocoordenaday"), Single), rotation)
                .ShowTextAligned(Element.ALIGN_TOP, fichareg.Resumen, CType(getParametro("reciboresumencoordenadax"), Single), CType(getParametro("reciboresumencoordenaday"), Single), rotation)

                .EndText()
                .RestoreState()
            End With

            ' The stamper must be closed before the reader, because closing it writes the output
            ' file that verFichero then opens.
            stamper.Close()
            reader.Close()
            verFichero(outputFile)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' One-shot timer: ScanCompleted starts it and the first tick stops it again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Timer1.Stop()
    End Sub

    Private Sub tsbJustificante_Click_1(sender As Object, e As EventArgs) Handles tsbJustificante.ItemClick
        Dim conn As New connabog
        ' The timestamp to the second makes each receipt a separate temp file. Two clicks within
        ' the same second would target the same name.
        GenerarRecibo("c:\delegaciones\datos\recibo.pdf", Path.GetTempPath & "recibo" & Date.Now.ToString("yyyyMMddHHmmss") & ".pdf")
    End Sub

    Private Sub tsbEtiqueta_Click(sender As Object, e As EventArgs) Handles tsbEtiqueta.ItemClick
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub tsbSello_Click(sender As Object, e As EventArgs) Handles tsbSello.ItemClick
        PrintDialog2.Document = PrintDocument2
        If PrintDialog2.ShowDialog() = DialogResult.OK Then
            PrintDocument2.Print()
        End If
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        verFichero(txtFichero.Text)
    End Sub

    ''' <summary>
    ''' Opens the file through the shell with whatever program is associated with its extension. Any
    ''' failure, including a missing file, only shows a message.
    ''' </summary>
    Sub verFichero(ByVal nombreFichero As String)
        Dim dstart As ProcessStartInfo = New ProcessStartInfo()
        Try
            dstart.FileName = System.IO.Path.GetFullPath(nombreFichero)
            Process.Start(dstart)
        Catch ex As Exception
            MsgBox("No se puede ver el fichero", MsgBoxStyle.Information)
            Exit Sub
        End Try
    End Sub

    Private Sub TsbPDF_Click_1(sender As Object, e As EventArgs) Handles TsbPDF.ItemClick
        comenzarEscaneado()
    End Sub

    Private Sub tsbEtiqueta_Click_1(sender As Object, e As EventArgs)
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim fuenteetiqueta As Drawing.Font = New Drawing.Font("Microsoft Sans Serif", 12)
        e.Graphics.DrawString(txtNumeroRegistro.Text, fuenteetiqueta, Brushes.Black, 100, 100)
        e.Graphics.DrawString(txtFechaRegistro.Text, fuenteetiqueta, Brushes.Black, 100, 125)
        e.Graphics.DrawString(fichareg.Resumen, fuenteetiqueta, Brushes.Black, 100, 150)
    End Sub

    ''' <summary>
    ''' Draws the seal: the coat-of-arms image from the path in service parameter "rutaescudo", the
    ''' registration number, and hora reformatted for display.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage_1(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        Dim imagen As Drawing.Image
        imagen = Drawing.Image.FromFile(getParametro("rutaescudo"))
        Dim fuentesello As Drawing.Font = New Drawing.Font("Microsoft Sans Serif", 12)
        e.Graphics.DrawImage(imagen, 475, 130)
        e.Graphics.DrawString(txtNumeroRegistro.Text, fuentesello, Brushes.Black, 600, 202)
        ' Characters 7–8, 5–6 and 1–4 of the yyyyMMddHHmmss string give day/month/year. The next
        ' line uses characters 9–10, 11–12 and 13–14 for hour:minute:second.
        e.Graphics.DrawString(Mid(hora, 7, 2) & "/" & Mid(hora, 5, 2) & "/" & Mid(hora, 1, 4), fuentesello, Brushes.Black, 495, 250)
        e.Graphics.DrawString(Mid(hora, 9, 2) & ":" & Mid(hora, 11, 2) & ":" & Mid(hora, 13, 2), fuentesello, Brushes.Black, 625, 250)
    End Sub

    Private Sub tsbNuevo_Click(sender As Object, e As EventArgs) Handles tsbNuevo.ItemClick
        ' The blank PDF at this fixed path acts as the empty-viewer placeholder. The buttons then
        ' go back to the pre-scan state, and txtNumeroRegistro is cleared so old numbers don't
        ' print.
        PdfViewer1.LoadDocument("c:\Delegaciones\datos\blank.pdf")
        txtNumeroRegistro.Text = ""
        txtFichero.Text = ""
        TsbPDF.Enabled = True
        tsbJustificante.Enabled = False
        tsbJustificante.Enabled = False
        tsbEtiqueta.Enabled = False
        tsbSello.Enabled = False
    End Sub

    ''' <summary>
    ''' Yes empties the viewer, clears the path and disables the buttons; No shows the file again.
    ''' </summary>
    Private Sub btnQuitar_Click_1(sender As Object, e As EventArgs) Handles btnQuitar.Click
        If MsgBox("¿Desea descartar el fichero que acaba de escanear?", MsgBoxStyle.Question + vbYesNo) = MsgBoxResult.Yes Then
            PdfViewer1.LoadDocument("c:\Delegaciones\datos\blank.pdf")
            quitarFichero()
        Else : PdfViewer1.LoadDocument(txtFichero.Text)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Uses an existing PDF instead of scanning. The tipodoc and button changes after the If run
    ''' whether or not a file was chosen.
    ''' </summary>
    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripLabel1.ItemClick
        Dim sPath0 As String
        sPath0 = ""
        Dim oFd As OpenFileDialog = New OpenFileDialog()
        oFd.InitialDirectory = sPath0
        oFd.Filter = "Documentos (*.pdf)|*.pdf"
        oFd.FilterIndex = 2
        oFd.RestoreDirectory = True
        If oFd.ShowDialog() = DialogResult.OK Then
            txtFichero.Text = oFd.FileName
            ' The extension is compared in upper case, so ".pdf" and ".PDF" both match.
            If Path.GetExtension(txtFichero.Text).ToUpper() = ".DOCX" Or Path.GetExtension(txtFichero.Text).ToUpper() = ".DOC" Or Path.GetExtension(txtFichero.Text).ToUpper() = ".PDF" Then
                PdfViewer1.LoadDocument(txtFichero.Text)
            End If
        End If
        tipodoc = "EE01"
        btnQuitar.Enabled = True
        btnVer.Enabled = True
        tsbJustificante.Enabled = True
        TsbPDF.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs after the whole feed finishes. A non-zero ErrorCode stops here, leaving the buttons
    ''' unchanged and the partial file not shown.
    ''' </summary>
    Private Sub VSTwain1_ScanCompleted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VSTwain1.ScanCompleted
        Try

            If (VSTwain1.ErrorCode <> 0) Then
                MsgBox(VSTwain1.ErrorString)
                Exit Sub
            End If

            ' nombrefichero is the path ImageAcquired wrote to, so the viewer shows every page of
            ' this scan. txtFichero keeps that path for viewing and registration.
            PdfViewer1.LoadDocument((nombrefichero))
            txtFichero.Text = nombrefichero
            Timer1.Enabled = True
            Timer1.Start()
            btnQuitar.Enabled = True
            btnVer.Enabled = True
            TsbPDF.Enabled = False
            tsbJustificante.Enabled = True
            tsbJustificante.Enabled = True
            tsbEtiqueta.Enabled = True
            tsbSello.Enabled = True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence as comenzarEscaneado but with duplex on, so both sides of each sheet become
    ''' pages.
    ''' </summary>
    Private Sub comenzarEscaneado2()
        Dim conn As New connabog
        Try
            VSTwain1.IsTwain2Compatible = False
            VSTwain1.StartDevice()
            If VSTwain1.SelectSource() Then
                VSTwain1.ShowUI = False
                VSTwain1.DisableAfterAcquire = True
                VSTwain1.MaxImages = 1 'Permitir escanear mas de una imagen
                VSTwain1.AutoCleanBuffer = True
                VSTwain1.PdfMultiPage = True
                VSTwain1.PdfACompatible = True
                VSTwain1.OpenDataSource()
                VSTwain1.UnitOfMeasure = UnitOfMeasure.Inches
                VSTwain1.PixelType = Vintasoft.Twain.PixelType.Gray
                VSTwain1.Resolution = 100
                VSTwain1.DuplexEnabled = True
                Dim alimentador As Boolean = VSTwain1.FeederPresent
                If alimentador Then
                    VSTwain1.XferCount = -1 'Permite mas de 30 docs en el ADF
                    VSTwain1.FeederEnabled = True
                    VSTwain1.AutoFeed = True
                End If
                If alimentador AndAlso Not VSTwain1.FeederLoaded Then
                    MsgBox("El escaner no tiene documentos", MsgBoxStyle.Information)
                Else
                    nombrefichero = Path.GetTempPath & conn.nombreFicheroAleatorio() & ".pdf"
                    numPagina = 0
                    VSTwain1.Acquire()
                End If
            End If
        Catch ex As TwainException
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ToolStripLabel2_Click(sender As Object, e As EventArgs) Handles ToolStripLabel2.ItemClick
        comenzarEscaneado2()
    End Sub

    ''' <summary>
    ''' Uploads the current file twice with the same record and base64 content, timing each call.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim servicio As New ServDelegaciones.Delegaciones
        Dim certificado As X509Certificate2
        Dim conn As New connabog

        certificado = conn.certificado(lbldniper.Text)
        servicio.ClientCertificates.Add(certificado)

        Dim sourceFile As String = txtFichero.Text

        Dim nombreFichero As String
        nombreFichero = sourceFile

        txtFechaRegistro.Text = Date.Now.ToString()
        ' Round-trips through the displayed text, so hora has whole-second precision and matches
        ' what txtFechaRegistro shows.
        hora = CDate(txtFechaRegistro.Text).ToString("yyyyMMddHHmmss")

        Dim imagen() As Byte = IO.File.ReadAllBytes(nombreFichero)

        Dim fechaiso As String
        Dim [lib] As New CYROBEXProc
        fechaiso = [lib].fechaiso()
        fichareg.FechaCaptura = fechaiso
        fichareg.Anio = Date.Now.Year.ToString
        Dim Resultados As String = ""
        Dim obtercodigocitaproc As String = ""
        Dim idpad As Integer = 2
        fichareg.FechaCaptura = Date.Now()
        ' Of the three assignments to FechaCaptura, only this ISO string from CYROBEXProc remains.
        fichareg.FechaCaptura = fechaiso

        fichareg.TipoDocumento = Convert.ToInt32(1) 'pasar numero final del tipo de doc
        fichareg.Origen = Convert.ToInt32(1) 'pasar numero
        fichareg.Fecha = Date.Now.ToString
        Dim resul As String
        Dim ir As DateTime
        Dim irffin As DateTime
        Dim tiempoFirst As TimeSpan
        Dim resultadofinalir As String
        Dim ff As DateTime
        Dim ffffin As DateTime
        Dim tiempoAll As TimeSpan
        Try
            fichareg.OficinaEnt = lbldeleg.Text
        Catch ex As Exception
            Exit Try
        End Try

        fichareg.DepEnt = fichareg.OficinaEnt
        fichareg.OrganoEnt = "REG CYROBEX"
        fichareg.NombreOrgano = "Delegacion"
        fichareg.Destino = "T. Oficio"
        ir = Date.Now
        Dim rutafichero2 = System.Convert.ToBase64String(imagen)

        'codigo pàra Registrar documento o Solicitud
        resul = servicio.UploadFileEntcadena(fichareg, rutafichero2, fichareg.Resumen, fichareg.OficinaEnt, fichareg.ApeNom, fichareg.USER_REG)
        irffin = Date.Now

        tiempoFirst = New TimeSpan(irffin.Ticks - ir.Ticks)
        ' Elapsed time formatted as hh:mm:ss. For example, 75 seconds gives "00:01:15".
        resultadofinalir = tiempoFirst.Hours.ToString("00") & ":" & tiempoFirst.Minutes.ToString("00") & ":" & tiempoFirst.Seconds.ToString("00")

        ff = Date.Now
        resul = servicio.UploadFileEntcadena(fichareg, rutafichero2, fichareg.Resumen, fichareg.OficinaEnt, fichareg.ApeNom, fichareg.USER_REG)
        ffffin = Date.Now

        tiempoAll = New TimeSpan(ffffin.Ticks - ff.Ticks)
        Dim resultadofinalf As String = tiempoFirst.Hours.ToString("00") & ":" & tiempoFirst.Minutes.ToString("00") & ":" & tiempoFirst.Seconds.ToString("00")

    End Sub

    ''' <summary>
    ''' Registers the current file. It compresses it to a new temp PDF, points the viewer and
    ''' txtFichero at that copy, uploads it in base64 with fichareg, and records the returned number
    ''' in the local Fasigna_Envio rows.
    ''' </summary>
    Private Sub tsbRegistrar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tsbRegistrar.ItemClick
        Dim servicio As New ServDelegaciones.Delegaciones
        Dim certificado As X509Certificate2
        Dim conn As New connabog

        certificado = conn.certificado(lbldniper.Text)
        servicio.ClientCertificates.Add(certificado)

        Dim sourceFile As String = txtFichero.Text

        ' The license must be installed before the Doc is created and read.
        XSettings.InstallLicense("YOUR-ABCPDF-LICENSE-KEY")
        Dim doc As New Doc
        Dim entrada As String = Path.GetTempPath & Replace(UCase(conn.nombreFicheroAleatorio() & ".PDF"), ".TMP", ".PDF")
        doc.Read(sourceFile)

        ' Recompresses colour images to 70 dpi and compacts the streams. The upload then carries
        ' the reduced file, not the scanned original.
        Using ro As ReduceSizeOperation = New ReduceSizeOperation(doc)
            ro.CompressImages = True ' fotos
            ro.ColorImageDpi = 70
            ro.CompressStreams = True ' estuctura xml
            ro.Compact(True)
        End Using
        doc.Save(entrada)

        PdfViewer1.LoadDocument(entrada)
        txtFichero.Text = entrada
        ' Releases the document content once the reduced copy is saved. Later steps work only from
        ' the file at entrada.
        doc.Clear()
        Dim nombreFichero As String
        nombreFichero = entrada

        txtFechaRegistro.Text = Date.Now.ToString()
        hora = CDate(txtFechaRegistro.Text).ToString("yyyyMMddHHmmss")

        Dim imagen() As Byte = IO.File.ReadAllBytes(nombreFichero)

        Dim fechaiso As String
        Dim [lib] As New CYROBEXProc
        fechaiso = [lib].fechaiso()
        fichareg.FechaCaptura = fechaiso
        fichareg.Anio = Date.Now.Year.ToString
        Dim Resultados As String = ""
        Dim obtercodigocitaproc As String = ""
        Dim idpad As Integer = 2
        fichareg.FechaCaptura = Date.Now()
        fichareg.FechaCaptura = fechaiso

        fichareg.Origen = Convert.ToInt32(1) 'pasar numero
        fichareg.Fecha = Date.Now.ToString
        Try
            fichareg.OficinaEnt = lbldeleg.Text
        Catch ex As Exception
            ' A failure reading the label leaves OficinaEnt as it was and continues at sigue.
            GoTo sigue
        End Try
sigue:
        ' Renaming "Declaración" happens before the upload, so the server receives the new
        ' wording. It also makes the "Solicitud J.G." check below match those records.
        fichareg.Resumen = Replace(fichareg.Resumen, "Declaración", "Solicitud J.G.")
        fichareg.DepEnt = fichareg.OficinaEnt
        fichareg.OrganoEnt = "REG CYROBEX"
        fichareg.NombreOrgano = "Delegacion"
        fichareg.Destino = "T. Oficio"
        Dim Resultado As String
        Dim rutafichero2 As String
        rutafichero2 = Convert.ToBase64String(imagen)
        Dim inicio As DateTime
        inicio = Date.Now
        Resultado = servicio.UploadFileEntcadena(fichareg, rutafichero2, fichareg.Resumen, fichareg.OficinaEnt, fichareg.ApeNom, fichareg.USER_REG)

        ' InStr uses a case-sensitive comparison here. Any reply containing "Error" is shown as a
        ' warning; anything else is treated as the registration number.
        If InStr(Resultado, "Error") = 0 Then
            Dim numero As String = Resultado
            txtNumeroRegistro.Text = numero
            txtNumeroRegistro.BackColor = Color.Aqua
            txtNumeroRegistro.Refresh()
            MsgBox("Nº Registro= " & numero)
            Dim dnidefenddo As String
            ' Doubling single quotes keeps values inside the SQL literal. For example, O'Neil
            ' becomes O''Neil.
            Dim numeroSql As String = Replace(numero, "'", "''")
            Dim nieSql As String = Replace(fichareg.NEXPNIE, "'", "''")

            ' Each keyword is tested separately, so a summary mentioning several of them updates
            ' several columns of the same row, keyed by NIE. "DNI2 DEFENDIDO" does not contain
            ' "DNI DEFENDIDO", so those two only both fire if both appear.
            If InStr(fichareg.Resumen, "DNI DEFENDIDO") <> 0 Then
                dnidefenddo = "UPDATE Fasigna_Envio set dni1='" & numeroSql & "' where NIE='" & nieSql & "'"
                conn.ExecSqldeleg(dnidefenddo)
            End If
            If InStr(fichareg.Resumen, "DNI2 DEFENDIDO") <> 0 Then
                dnidefenddo = "UPDATE Fasigna_Envio set dni2='" & numeroSql & "' where NIE='" & nieSql & "'"
                conn.ExecSqldeleg(dnidefenddo)
            End If

            If InStr(fichareg.Resumen, "Solicitud J.G.") <> 0 Then
                dnidefenddo = "UPDATE Fasigna_Envio set DECLARACION='" & numeroSql & "' where NIE='" & nieSql & "'"
                conn.ExecSqldeleg(dnidefenddo)
            End If

            If InStr(fichareg.Resumen, "Otros") <> 0 Then
                dnidefenddo = "UPDATE Fasigna_Envio set OTROS='" & numeroSql & "' where NIE='" & nieSql & "'"
                conn.ExecSqldeleg(dnidefenddo)
            End If

            If InStr(fichareg.Resumen, "Sentencia") <> 0 Then
                dnidefenddo = "UPDATE Fasigna_Envio set SENTENCIA='" & numeroSql & "' where NIE='" & nieSql & "'"
                conn.ExecSqldeleg(dnidefenddo)
            End If
        Else
            MsgBox(Resultado, MsgBoxStyle.Exclamation)
        End If
    End Sub

#Region "Windows Form Designer generated code"

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses above bind to whichever instance the constructor
    ''' assigns.
    ''' </summary>
    Public WithEvents VSTwain1 As Vintasoft.Twain.VSTwain


#End Region

End Class
End Namespace

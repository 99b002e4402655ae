' Scans a contract document for a colegiado, shrinks the PDF and uploads it with a registry
' record, then shows the returned registration number. The user's DNI and delegation come from the
' session at load, and the letrado is picked in a search dialog or typed in, which looks the name
' up. Scanning runs through VSTwain events: each acquired page is saved into one temp PDF, and
' ScanCompleted shows that file and stores its path in txtFichero. The upload step reads that
' path, writes a compressed copy, fills the shared fichareg record and sends the file as Base64.
Imports System.Drawing.Printing
Imports System.IO
Imports System.ComponentModel
Imports System.Security.Cryptography.X509Certificates
Imports Vintasoft.Twain
Imports CTSkinet
Imports System.Security


Namespace Delegacionesv2
Public Class FormContColegiados
    Inherits Formbase
    Dim xFormularioPadre As Object
    Public WriteOnly Property FormularioPadre() As Object
        Set(ByVal value As Object)
            xFormularioPadre = value
        End Set
    End Property


    Private flagPaginaBlanco As Boolean = False 'Algunas páginas del escáner pueden estar en blanco
    Private flagNinguaPaginaBlanco As Boolean = True 'No ha habido ninguna página en blanco

    Dim isTwain2Available As Boolean = True
    Dim conn As New connabog

    ''' <summary>
    ''' Upper-cases the whole temp path and turns every ".TMP" in it into ".PDF"; comenzarEscaneado
    ''' replaces this value before each acquisition.
    ''' </summary>
    Dim nombrefichero As String = Replace(UCase(System.IO.Path.GetTempPath & conn.nombreFicheroAleatorio & ".PDF"), ".TMP", ".PDF")
    Dim numPagina As String
    Public Oficina As String
    Public Departamento As String
    Public Fechacaptura As String
    Public VersionNT As String
    Public Organo As String = "CYROBEX"
    Public ES As String = "E"
    Public EXPtipo As String
    Dim contadorDocumentos As Integer = 1
    Dim filas As Integer
    Dim codigoInteresado As Integer = 0
    Dim hora As String
    Dim tipodoc As String = "EE06"
    ''' <summary>
    ''' WithEvents lets the ImageAcquired and ScanCompleted handlers bind with Handles clauses.
    ''' </summary>
    Public WithEvents VSTwain1 As VSTwain
    ''' <summary>
    ''' One record is kept for the form's lifetime, and each upload overwrites its fields.
    ''' </summary>
    Public fichareg As New ServDelegaciones.RegistroEntradaFicha
    Public Sub New()
        InitializeComponent()
        ' The device object is created here so the WithEvents handlers are attached before any
        ' scan starts.
        VSTwain1 = New VSTwain
        VSTwain1.IsTwain2Compatible = True
    End Sub

    Private Sub comenzarEscaneado()
        Dim conn As New connabog
        Try
            ' For each scan this replaces the True set in the constructor, before the device is
            ' started.
            VSTwain1.IsTwain2Compatible = False
            VSTwain1.StartDevice()
            If VSTwain1.SelectSource() = True Then
                VSTwain1.ShowUI = False
                VSTwain1.DisableAfterAcquire = True
                VSTwain1.MaxImages = 1 'Use 1 image for automatic scanning
                'enable automatic buffers clean up
                VSTwain1.AutoCleanBuffer = True
                'support for PDF format 
                VSTwain1.PdfMultiPage = True
                VSTwain1.PdfACompatible = True

                VSTwain1.OpenDataSource()
                VSTwain1.UnitOfMeasure = UnitOfMeasure.Inches
                VSTwain1.PixelType = PixelType.Gray
                VSTwain1.Resolution = 100
                VSTwain1.DuplexEnabled = False
                Dim alimentador As Boolean = VSTwain1.FeederPresent
                If alimentador Then
                    ' In TWAIN, -1 asks for every page in the feeder rather than a fixed count.
                    VSTwain1.XferCount = -1
                    VSTwain1.FeederEnabled = True
                    VSTwain1.AutoFeed = True
                End If
                ' Without a feeder the glass is scanned.
                If alimentador AndAlso Not VSTwain1.FeederLoaded Then

                    ' Only reached when a feeder exists but is empty; without a feeder the code
                    ' falls through to acquire.
                    MsgBox("El escaner no tiene documentos", MsgBoxStyle.Information)
                Else
                    ' A fresh temp name is made per scan, so pages of a new scan never join an
                    ' earlier file; numPagina restarts at zero for the same reason.
                    nombrefichero = System.IO.Path.GetTempPath & conn.nombreFicheroAleatorio & ".pdf"
                    numPagina = 0

                    VSTwain1.Acquire()
                End If
            End If
        Catch ex As TwainException

            Me.Cursor = Cursors.Default

            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub VSTwain1_ImageAcquired(ByVal sender As Object, ByVal e As EventArgs) Handles VSTwain1.ImageAcquired

        ' With MaxImages at 1 and buffer clean-up on, index 0 holds the page just delivered.
        Dim myBitmap As System.Drawing.Bitmap = VSTwain1.GetImage(0)
        'otro objeto de la clase memorystream (para guardar las transparencias)
        Dim ms As New System.IO.MemoryStream
        myBitmap.SetResolution(72.0F, 72.0F)
        numPagina = numPagina + 1

        ' With PdfMultiPage on, each page goes into the same nombrefichero, so the scan builds one
        ' multi-page PDF.
        VSTwain1.SaveImage(0, nombrefichero)
        myBitmap.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
        ms.Dispose()
        myBitmap.Dispose()
    End Sub

    Private Sub BtnNuevoReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNuevoReg.Click
        ' Opens a separate scanning dialog and hands it a record filled the same way as the upload
        ' step below.
        Dim fr As New Escanear
        Try

            fr.lbldniper.Text = lbldniper.Text
            fr.lbldeleg.Text = lbldeleg.Text
            fr.fichareg.Anio = Date.Now.Year
            fr.fichareg.ApeNom = Textletrado.Text
            fr.fichareg.DepEnt = 17
            fr.fichareg.Destino = "Colegiados"
            fr.fichareg.DNI = ""
            fr.fichareg.Fecha = Date.Now.Date
            fr.fichareg.FechaCaptura = Date.Now
            ' Val reads leading digits, so "1234" gives 1234 and sets Ncoleg and Destino 3, while
            ' empty text gives 0 and keeps "Colegiados".
            If Val(Letrado.Text) > 0 Then
                fr.fichareg.Ncoleg = Letrado.Text
                fr.fichareg.Destino = 3
            End If
            fr.fichareg.NEXPNIE = ""
            fr.fichareg.OficinaEnt = lbldeleg.Text
            fr.fichareg.Origen = 2
            fr.fichareg.ProgEntrada = "REG Deleg.N"
            fr.fichareg.Resumen = "Contrato letrado - " & Letrado.Text
            fr.fichareg.Seguridad = 3
            fr.fichareg.TipoDocumento = 31
            fr.fichareg.TipoFichero = 1
            fr.fichareg.TipoOrigen = 1
            fr.fichareg.TipoRemitente = 2
            fr.fichareg.USER_REG = lbldniper.Text
            fr.fichareg.EstadoElv = "TD008"

            fr.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' The dialog is disposed in Finally, so it is freed even when filling the record
            ' throws.
            fr.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Opens the file with its associated shell program and shows a message if that fails.
    ''' </summary>
    Sub verFichero(nombreFichero As String)
        Dim fi As New ProcessStartInfo
        Try
            fi.FileName = Path.GetFullPath(nombreFichero)
            Process.Start(fi)
        Catch ex As Exception
            MsgBox("No se puede ver el fichero", vbInformation)
        End Try
    End Sub
    ''' <summary>
    ''' One-shot timer: started when a scan completes, it stops itself on its first tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Timer1.Stop()
    End Sub
    Private Sub VSTwain1_ScanCompleted(ByVal sender As Object, ByVal e As EventArgs) Handles VSTwain1.ScanCompleted
        Try

            ' A nonzero ErrorCode means the scan failed; the viewer and buttons stay as they were.
            If VSTwain1.ErrorCode <> 0 Then
                MsgBox(VSTwain1.ErrorString)
            Else
                PdfViewer1.LoadDocument(nombrefichero)
                ' The upload handler reads this text box as the file to send.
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

            End If


        Catch ex As Exception
            MsgBox(ex.ToString, vbExclamation)
        End Try
    End Sub

    Private Sub Buttonjuzga_Click(sender As System.Object, e As System.EventArgs) Handles Buttonjuzga.Click
        Dim frm As New BuscaColegiados()
        ' The dialog result is not checked, so the name and number are copied back however the
        ' dialog was closed.
        Dim resultado As String = frm.ShowDialog(Me)

        Textletrado.Text = frm.nombre.Text

        Letrado.Text = frm.ncoleg.Text
        Textletrado.Refresh()
        Letrado.Refresh()
        frm.Dispose()

    End Sub



    Private Sub FormContColegiados_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' These labels feed the certificate lookups and USER_REG later on, so they must be set
        ' before any service call.
        lbldniper.Text = DelegacionesUSer.DNIUsusaio
        lbldeleg.Text = DelegacionesUSer.NumDelegacion
        txtfecha.Text = Date.Now.ToShortDateString
        Letrado.Refresh()
        Textletrado.Refresh()

    End Sub

    ''' <summary>
    ''' Lookup failures are swallowed and the shown name is cleared.
    ''' </summary>
    Private Sub Letrado_LostFocus(sender As Object, e As System.EventArgs) Handles Letrado.LostFocus
        Dim servdel As New ServDelegaciones.Delegaciones
        Dim conn As New connabog
        Try
            Dim nombre As String
            ' The client certificate is chosen by the logged-in user's DNI, and the web service
            ' call needs it.
            Dim x509 As X509Certificate2 = conn.certificado(lbldniper.Text)
            servdel.ClientCertificates.Add(x509)
            nombre = servdel.NombreColegiado(Letrado.Text)

            Textletrado.Text = nombre
            Textletrado.Refresh()
        Catch ex As Exception
            Textletrado.Text = ""
            Textletrado.Refresh()
        End Try

    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        comenzarEscaneado()
    End Sub

    Private Sub BarButtonItem4_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ' Upload flow: compress the file named in txtFichero into a new temp PDF, fill fichareg,
        ' send it, and show the number returned or the error.
        Dim servdel As New ServDelegaciones.Delegaciones
        Dim conn As New connabog
        Dim x509 As X509Certificate2 = conn.certificado(lbldniper.Text)
        servdel.ClientCertificates.Add(x509)
        Dim doc As String = txtFichero.Text
        Dim doc1 As String
        ' The license is installed before the first Doc is created.
        WebSupergoo.ABCpdf10.XSettings.InstallLicense("ABCPDF-LICENSE-KEY")
        Dim theDoc As WebSupergoo.ABCpdf10.Doc = New WebSupergoo.ABCpdf10.Doc
        doc1 = System.IO.Path.GetTempPath & Replace(UCase(conn.nombreFicheroAleatorio & ".PDF"), ".TMP", ".PDF")
        theDoc.Read(doc)
        Using ro As WebSupergoo.ABCpdf10.Operations.ReduceSizeOperation = _
           New WebSupergoo.ABCpdf10.Operations.ReduceSizeOperation(theDoc)
            ro.CompressImages = True
            ro.ColorImageDpi = 70
            ro.CompressStreams = True
            ' Compresses image and content streams, bringing color images down to 70 dpi.
            ro.Compact(True)
        End Using
        theDoc.Save(doc1)
        PdfViewer1.LoadDocument(doc1)
        ' The path now points at the compressed copy, so a second press starts from that copy.
        txtFichero.Text = doc1
        theDoc.Clear()
        theDoc.Dispose()
        txtFechaRegistro.Text = DateTime.Now.ToString
        Dim bytesArchivo() As Byte = File.ReadAllBytes(doc1)
        Dim servproc As New CYROBEXProc
        Dim fecha2 As String
        ' fecha2 is assigned again at the end, so the service date string is the final
        ' FechaCaptura, over the Date.Now set in between.
        fecha2 = servproc.fechaiso()
        fichareg.FechaCaptura = fecha2
        fichareg.Anio = Date.Now.Year.ToString

        fichareg.Origen = 2

        fichareg.Fecha = Date.Now.ToString
        Try
            ' If the delegation text is not numeric, CInt throws and OficinaEnt keeps its earlier
            ' value.
            fichareg.OficinaEnt = CInt(lbldeleg.Text)
        Catch ex As Exception

        End Try

        fichareg.Resumen = "Contrato letrado - " & Letrado.Text
        ' This is overwritten with 17 further down, so the final DepEnt is always 17.
        fichareg.DepEnt = fichareg.OficinaEnt
        fichareg.OrganoEnt = "REG CYROBEX"
        fichareg.NombreOrgano = "Delegacion"

        fichareg.ApeNom = Textletrado.Text
        fichareg.DepEnt = 17
        fichareg.Destino = "Colegiados"
        fichareg.DNI = ""
        ' This overwrites the full timestamp set above, so only the date part is kept.
        fichareg.Fecha = Date.Now.Date
        fichareg.FechaCaptura = Date.Now
        If Val(Letrado.Text) > 0 Then
            fichareg.Ncoleg = Letrado.Text
            fichareg.Destino = 3
        End If
        fichareg.NEXPNIE = ""
        fichareg.Origen = 2
        fichareg.ProgEntrada = "REG Deleg.N"

        fichareg.Seguridad = 3
        fichareg.TipoDocumento = 31
        fichareg.TipoFichero = 1
        fichareg.TipoOrigen = 1
        fichareg.TipoRemitente = 2
        fichareg.USER_REG = lbldniper.Text
        fichareg.EstadoElv = "TD008"
        fichareg.FechaCaptura = fecha2

        ' The compressed PDF bytes travel as a Base64 string inside the service call.
        Dim res As String = Convert.ToBase64String(bytesArchivo)
        Dim str As String

        ' Resumen, OficinaEnt, ApeNom and USER_REG are passed again as separate arguments beside
        ' the record.
        str = servdel.UploadFileEntcadena(fichareg, res, fichareg.Resumen, fichareg.OficinaEnt, fichareg.ApeNom, fichareg.USER_REG)

        ' Any reply without "Error" in it is taken as the registration number; for example, a
        ' reply of "Error: ..." shows a warning and leaves txtNumeroRegistro unchanged.
        If InStr(str, "Error") = 0 Then
            Dim registro As String = str
            txtNumeroRegistro.Text = registro
            txtNumeroRegistro.BackColor = Color.Aqua
            txtNumeroRegistro.Refresh()
            MsgBox("Nº Registro= " & registro)
        Else
            MsgBox(str, MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
End Namespace

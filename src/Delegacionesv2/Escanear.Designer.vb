Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Escanear
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.barManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.bar2 = New DevExpress.XtraBars.Bar()
        Me.TsbPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripLabel1 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripLabel2 = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbRegistrar = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbJustificante = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbEtiqueta = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbSello = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbNuevo = New DevExpress.XtraBars.BarButtonItem()
        Me.PdfCommandBar4 = New DevExpress.XtraPdfViewer.Bars.PdfCommandBar()
        Me.PdfViewer1 = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.PdfFileOpenBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem()
        Me.PdfFileSaveAsBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem()
        Me.PdfFilePrintBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem()
        Me.PdfFindTextBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem()
        Me.PdfPreviousPageBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem()
        Me.PdfNextPageBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem()
        Me.PdfSetPageNumberBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem()
        Me.RepositoryItemPageNumberEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit()
        Me.PdfZoomOutBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoomOutBarItem()
        Me.PdfZoomInBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoomInBarItem()
        Me.PdfExactZoomListBarSubItem2 = New DevExpress.XtraPdfViewer.Bars.PdfExactZoomListBarSubItem()
        Me.PdfZoom10CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom10CheckItem()
        Me.PdfZoom25CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom25CheckItem()
        Me.PdfZoom50CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom50CheckItem()
        Me.PdfZoom75CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom75CheckItem()
        Me.PdfZoom100CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom100CheckItem()
        Me.PdfZoom125CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom125CheckItem()
        Me.PdfZoom150CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom150CheckItem()
        Me.PdfZoom200CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom200CheckItem()
        Me.PdfZoom400CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom400CheckItem()
        Me.PdfZoom500CheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfZoom500CheckItem()
        Me.PdfSetActualSizeZoomModeCheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfSetActualSizeZoomModeCheckItem()
        Me.PdfSetPageLevelZoomModeCheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfSetPageLevelZoomModeCheckItem()
        Me.PdfSetFitWidthZoomModeCheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfSetFitWidthZoomModeCheckItem()
        Me.PdfSetFitVisibleZoomModeCheckItem2 = New DevExpress.XtraPdfViewer.Bars.PdfSetFitVisibleZoomModeCheckItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.SkinBarSubItem1 = New DevExpress.XtraBars.SkinBarSubItem()
        Me.SkinBarSubItem2 = New DevExpress.XtraBars.SkinBarSubItem()
        Me.SkinPaletteDropDownButtonItem1 = New DevExpress.XtraBars.SkinPaletteDropDownButtonItem()
        Me.RepositoryItemPageNumberEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbldniper = New DevExpress.XtraEditors.LabelControl()
        Me.txtFechaRegistro = New System.Windows.Forms.TextBox()
        Me.txtNumeroRegistro = New System.Windows.Forms.TextBox()
        Me.btnVer = New System.Windows.Forms.Button()
        Me.txtFichero = New DevExpress.XtraEditors.TextEdit()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.lblper = New DevExpress.XtraEditors.LabelControl()
        Me.lbldeleg = New DevExpress.XtraEditors.LabelControl()
        Me.PdfCommandBar1 = New DevExpress.XtraPdfViewer.Bars.PdfCommandBar()
        Me.PdfCommandBar2 = New DevExpress.XtraPdfViewer.Bars.PdfCommandBar()
        Me.PdfCommandBar3 = New DevExpress.XtraPdfViewer.Bars.PdfCommandBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PdfBarController1 = New DevExpress.XtraPdfViewer.Bars.PdfBarController(Me.components)
        Me.PdfFileOpenBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem()
        Me.PdfFileSaveAsBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem()
        Me.PdfFilePrintBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem()
        Me.PdfFindTextBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem()
        Me.PdfPreviousPageBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem()
        Me.PdfNextPageBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem()
        Me.PdfSetPageNumberBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem()
        Me.RepositoryItemPageNumberEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit()
        Me.PdfZoomOutBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoomOutBarItem()
        Me.PdfZoomInBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoomInBarItem()
        Me.PdfZoom10CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom10CheckItem()
        Me.PdfZoom25CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom25CheckItem()
        Me.PdfZoom50CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom50CheckItem()
        Me.PdfZoom75CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom75CheckItem()
        Me.PdfZoom100CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom100CheckItem()
        Me.PdfZoom125CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom125CheckItem()
        Me.PdfZoom150CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom150CheckItem()
        Me.PdfZoom200CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom200CheckItem()
        Me.PdfZoom400CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom400CheckItem()
        Me.PdfZoom500CheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoom500CheckItem()
        Me.PdfSetActualSizeZoomModeCheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfSetActualSizeZoomModeCheckItem()
        Me.PdfSetPageLevelZoomModeCheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfSetPageLevelZoomModeCheckItem()
        Me.PdfSetFitWidthZoomModeCheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfSetFitWidthZoomModeCheckItem()
        Me.PdfSetFitVisibleZoomModeCheckItem1 = New DevExpress.XtraPdfViewer.Bars.PdfSetFitVisibleZoomModeCheckItem()
        Me.PdfExactZoomListBarSubItem1 = New DevExpress.XtraPdfViewer.Bars.PdfExactZoomListBarSubItem()
        Me.PdfCommentBar1 = New DevExpress.XtraPdfViewer.Bars.PdfCommentBar()
        Me.PdfTextHighlightBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfTextHighlightBarItem()
        Me.PdfTextStrikethroughBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfTextStrikethroughBarItem()
        Me.PdfTextUnderlineBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfTextUnderlineBarItem()
        Me.PdfExportFormDataBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfExportFormDataBarItem()
        Me.PdfImportFormDataBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfImportFormDataBarItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPageNumberEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPageNumberEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtFichero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PdfBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPageNumberEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager1
        '
        Me.barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.bar2, Me.PdfCommandBar4})
        Me.barManager1.DockControls.Add(Me.barDockControlTop)
        Me.barManager1.DockControls.Add(Me.barDockControlBottom)
        Me.barManager1.DockControls.Add(Me.barDockControlLeft)
        Me.barManager1.DockControls.Add(Me.barDockControlRight)
        Me.barManager1.Form = Me
        Me.barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.TsbPDF, Me.ToolStripLabel1, Me.ToolStripLabel2, Me.tsbRegistrar, Me.tsbJustificante, Me.tsbEtiqueta, Me.tsbSello, Me.tsbNuevo, Me.SkinBarSubItem1, Me.SkinBarSubItem2, Me.SkinPaletteDropDownButtonItem1, Me.PdfFileOpenBarItem2, Me.PdfFileSaveAsBarItem2, Me.PdfFilePrintBarItem2, Me.PdfFindTextBarItem2, Me.PdfPreviousPageBarItem2, Me.PdfNextPageBarItem2, Me.PdfSetPageNumberBarItem2, Me.PdfZoomOutBarItem2, Me.PdfZoomInBarItem2, Me.PdfExactZoomListBarSubItem2, Me.PdfZoom10CheckItem2, Me.PdfZoom25CheckItem2, Me.PdfZoom50CheckItem2, Me.PdfZoom75CheckItem2, Me.PdfZoom100CheckItem2, Me.PdfZoom125CheckItem2, Me.PdfZoom150CheckItem2, Me.PdfZoom200CheckItem2, Me.PdfZoom400CheckItem2, Me.PdfZoom500CheckItem2, Me.PdfSetActualSizeZoomModeCheckItem2, Me.PdfSetPageLevelZoomModeCheckItem2, Me.PdfSetFitWidthZoomModeCheckItem2, Me.PdfSetFitVisibleZoomModeCheckItem2})
        Me.barManager1.MainMenu = Me.bar2
        Me.barManager1.MaxItemId = 93
        Me.barManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPageNumberEdit1, Me.RepositoryItemPageNumberEdit3})
        '
        'bar2
        '
        Me.bar2.BarName = "Main menu"
        Me.bar2.DockCol = 0
        Me.bar2.DockRow = 0
        Me.bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bar2.FloatLocation = New System.Drawing.Point(53, 136)
        Me.bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TsbPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripLabel1), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolStripLabel2), New DevExpress.XtraBars.LinkPersistInfo(Me.tsbRegistrar), New DevExpress.XtraBars.LinkPersistInfo(Me.tsbJustificante), New DevExpress.XtraBars.LinkPersistInfo(Me.tsbEtiqueta), New DevExpress.XtraBars.LinkPersistInfo(Me.tsbSello), New DevExpress.XtraBars.LinkPersistInfo(Me.tsbNuevo)})
        Me.bar2.OptionsBar.MultiLine = True
        Me.bar2.OptionsBar.UseWholeRow = True
        Me.bar2.Text = "Main menu"
        '
        'TsbPDF
        '
        Me.TsbPDF.Caption = "Escanear Imagenes"
        Me.TsbPDF.Id = 0
        Me.TsbPDF.ItemAppearance.Normal.BackColor = System.Drawing.Color.Cyan
        Me.TsbPDF.ItemAppearance.Normal.Options.UseBackColor = True
        Me.TsbPDF.ItemAppearance.Normal.Options.UseFont = True
        Me.TsbPDF.ItemAppearance.Normal.Options.UseForeColor = True
        Me.TsbPDF.Name = "TsbPDF"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Caption = "Archivo Pdf"
        Me.ToolStripLabel1.Id = 1
        Me.ToolStripLabel1.ItemAppearance.Normal.BackColor = System.Drawing.Color.Aquamarine
        Me.ToolStripLabel1.ItemAppearance.Normal.Options.UseBackColor = True
        Me.ToolStripLabel1.ItemAppearance.Normal.Options.UseFont = True
        Me.ToolStripLabel1.ItemAppearance.Normal.Options.UseForeColor = True
        Me.ToolStripLabel1.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.White
        Me.ToolStripLabel1.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel1.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.ToolStripLabel1.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Caption = "Escanear Imagenes Doble Cara"
        Me.ToolStripLabel2.Id = 2
        Me.ToolStripLabel2.ItemAppearance.Normal.BackColor = System.Drawing.Color.Cyan
        Me.ToolStripLabel2.ItemAppearance.Normal.Options.UseBackColor = True
        Me.ToolStripLabel2.ItemAppearance.Normal.Options.UseFont = True
        Me.ToolStripLabel2.ItemAppearance.Normal.Options.UseForeColor = True
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        '
        'tsbRegistrar
        '
        Me.tsbRegistrar.Caption = "Regitrar"
        Me.tsbRegistrar.Id = 3
        Me.tsbRegistrar.ItemAppearance.Normal.BackColor = System.Drawing.Color.Salmon
        Me.tsbRegistrar.ItemAppearance.Normal.Options.UseBackColor = True
        Me.tsbRegistrar.ItemAppearance.Normal.Options.UseFont = True
        Me.tsbRegistrar.ItemAppearance.Normal.Options.UseForeColor = True
        Me.tsbRegistrar.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.White
        Me.tsbRegistrar.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.tsbRegistrar.Name = "tsbRegistrar"
        '
        'tsbJustificante
        '
        Me.tsbJustificante.Caption = "Justificante"
        Me.tsbJustificante.Id = 4
        Me.tsbJustificante.ItemAppearance.Normal.BackColor = System.Drawing.Color.MidnightBlue
        Me.tsbJustificante.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.tsbJustificante.ItemAppearance.Normal.Options.UseBackColor = True
        Me.tsbJustificante.ItemAppearance.Normal.Options.UseFont = True
        Me.tsbJustificante.ItemAppearance.Normal.Options.UseForeColor = True
        Me.tsbJustificante.Name = "tsbJustificante"
        '
        'tsbEtiqueta
        '
        Me.tsbEtiqueta.Caption = "Etiqueta"
        Me.tsbEtiqueta.Id = 5
        Me.tsbEtiqueta.ItemAppearance.Normal.BackColor = System.Drawing.Color.HotPink
        Me.tsbEtiqueta.ItemAppearance.Normal.Options.UseBackColor = True
        Me.tsbEtiqueta.ItemAppearance.Normal.Options.UseFont = True
        Me.tsbEtiqueta.ItemAppearance.Normal.Options.UseForeColor = True
        Me.tsbEtiqueta.Name = "tsbEtiqueta"
        '
        'tsbSello
        '
        Me.tsbSello.Caption = "Sello"
        Me.tsbSello.Id = 6
        Me.tsbSello.ItemAppearance.Normal.BackColor = System.Drawing.Color.MediumPurple
        Me.tsbSello.ItemAppearance.Normal.Options.UseBackColor = True
        Me.tsbSello.ItemAppearance.Normal.Options.UseFont = True
        Me.tsbSello.ItemAppearance.Normal.Options.UseForeColor = True
        Me.tsbSello.Name = "tsbSello"
        '
        'tsbNuevo
        '
        Me.tsbNuevo.Caption = "Nuevo"
        Me.tsbNuevo.Id = 7
        Me.tsbNuevo.ItemAppearance.Normal.BackColor = System.Drawing.Color.Aquamarine
        Me.tsbNuevo.ItemAppearance.Normal.Options.UseBackColor = True
        Me.tsbNuevo.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.tsbNuevo.ItemAppearance.Normal.Options.UseFont = True
        Me.tsbNuevo.Name = "tsbNuevo"
        '
        'PdfCommandBar4
        '
        Me.PdfCommandBar4.Control = Me.PdfViewer1
        Me.PdfCommandBar4.DockCol = 0
        Me.PdfCommandBar4.DockRow = 1
        Me.PdfCommandBar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.PdfCommandBar4.FloatLocation = New System.Drawing.Point(285, 207)
        Me.PdfCommandBar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFileOpenBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFileSaveAsBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFilePrintBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFindTextBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfPreviousPageBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfNextPageBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetPageNumberBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoomOutBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoomInBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfExactZoomListBarSubItem2)})
        Me.PdfCommandBar4.Offset = 335
        '
        'PdfViewer1
        '
        Me.PdfViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PdfViewer1.Location = New System.Drawing.Point(0, 0)
        Me.PdfViewer1.Name = "PdfViewer1"
        Me.PdfViewer1.Size = New System.Drawing.Size(614, 467)
        Me.PdfViewer1.TabIndex = 0
        Me.PdfViewer1.ZoomMode = DevExpress.XtraPdfViewer.PdfZoomMode.FitToVisible
        '
        'PdfFileOpenBarItem2
        '
        Me.PdfFileOpenBarItem2.Id = 69
        Me.PdfFileOpenBarItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
        Me.PdfFileOpenBarItem2.Name = "PdfFileOpenBarItem2"
        '
        'PdfFileSaveAsBarItem2
        '
        Me.PdfFileSaveAsBarItem2.Id = 70
        Me.PdfFileSaveAsBarItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.PdfFileSaveAsBarItem2.Name = "PdfFileSaveAsBarItem2"
        '
        'PdfFilePrintBarItem2
        '
        Me.PdfFilePrintBarItem2.Id = 71
        Me.PdfFilePrintBarItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.PdfFilePrintBarItem2.Name = "PdfFilePrintBarItem2"
        '
        'PdfFindTextBarItem2
        '
        Me.PdfFindTextBarItem2.Id = 72
        Me.PdfFindTextBarItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.PdfFindTextBarItem2.Name = "PdfFindTextBarItem2"
        '
        'PdfPreviousPageBarItem2
        '
        Me.PdfPreviousPageBarItem2.Id = 73
        Me.PdfPreviousPageBarItem2.Name = "PdfPreviousPageBarItem2"
        '
        'PdfNextPageBarItem2
        '
        Me.PdfNextPageBarItem2.Id = 74
        Me.PdfNextPageBarItem2.Name = "PdfNextPageBarItem2"
        '
        'PdfSetPageNumberBarItem2
        '
        Me.PdfSetPageNumberBarItem2.Edit = Me.RepositoryItemPageNumberEdit3
        Me.PdfSetPageNumberBarItem2.EditValue = 0
        Me.PdfSetPageNumberBarItem2.Enabled = False
        Me.PdfSetPageNumberBarItem2.Id = 75
        Me.PdfSetPageNumberBarItem2.Name = "PdfSetPageNumberBarItem2"
        '
        'RepositoryItemPageNumberEdit3
        '
        Me.RepositoryItemPageNumberEdit3.AutoHeight = False
        Me.RepositoryItemPageNumberEdit3.LabelFormat = "de {0}"
        Me.RepositoryItemPageNumberEdit3.Mask.EditMask = "########;"
        Me.RepositoryItemPageNumberEdit3.Name = "RepositoryItemPageNumberEdit3"
        Me.RepositoryItemPageNumberEdit3.Orientation = DevExpress.XtraEditors.PagerOrientation.Horizontal
        '
        'PdfZoomOutBarItem2
        '
        Me.PdfZoomOutBarItem2.Id = 76
        Me.PdfZoomOutBarItem2.Name = "PdfZoomOutBarItem2"
        '
        'PdfZoomInBarItem2
        '
        Me.PdfZoomInBarItem2.Id = 77
        Me.PdfZoomInBarItem2.Name = "PdfZoomInBarItem2"
        '
        'PdfExactZoomListBarSubItem2
        '
        Me.PdfExactZoomListBarSubItem2.Id = 78
        Me.PdfExactZoomListBarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom10CheckItem2, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom25CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom50CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom75CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom100CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom125CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom150CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom200CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom400CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom500CheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetActualSizeZoomModeCheckItem2, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetPageLevelZoomModeCheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetFitWidthZoomModeCheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetFitVisibleZoomModeCheckItem2)})
        Me.PdfExactZoomListBarSubItem2.Name = "PdfExactZoomListBarSubItem2"
        Me.PdfExactZoomListBarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'PdfZoom10CheckItem2
        '
        Me.PdfZoom10CheckItem2.Id = 79
        Me.PdfZoom10CheckItem2.Name = "PdfZoom10CheckItem2"
        '
        'PdfZoom25CheckItem2
        '
        Me.PdfZoom25CheckItem2.Id = 80
        Me.PdfZoom25CheckItem2.Name = "PdfZoom25CheckItem2"
        '
        'PdfZoom50CheckItem2
        '
        Me.PdfZoom50CheckItem2.Id = 81
        Me.PdfZoom50CheckItem2.Name = "PdfZoom50CheckItem2"
        '
        'PdfZoom75CheckItem2
        '
        Me.PdfZoom75CheckItem2.Id = 82
        Me.PdfZoom75CheckItem2.Name = "PdfZoom75CheckItem2"
        '
        'PdfZoom100CheckItem2
        '
        Me.PdfZoom100CheckItem2.Id = 83
        Me.PdfZoom100CheckItem2.Name = "PdfZoom100CheckItem2"
        '
        'PdfZoom125CheckItem2
        '
        Me.PdfZoom125CheckItem2.Id = 84
        Me.PdfZoom125CheckItem2.Name = "PdfZoom125CheckItem2"
        '
        'PdfZoom150CheckItem2
        '
        Me.PdfZoom150CheckItem2.Id = 85
        Me.PdfZoom150CheckItem2.Name = "PdfZoom150CheckItem2"
        '
        'PdfZoom200CheckItem2
        '
        Me.PdfZoom200CheckItem2.Id = 86
        Me.PdfZoom200CheckItem2.Name = "PdfZoom200CheckItem2"
        '
        'PdfZoom400CheckItem2
        '
        Me.PdfZoom400CheckItem2.Id = 87
        Me.PdfZoom400CheckItem2.Name = "PdfZoom400CheckItem2"
        '
        'PdfZoom500CheckItem2
        '
        Me.PdfZoom500CheckItem2.Id = 88
        Me.PdfZoom500CheckItem2.Name = "PdfZoom500CheckItem2"
        '
        'PdfSetActualSizeZoomModeCheckItem2
        '
        Me.PdfSetActualSizeZoomModeCheckItem2.Id = 89
        Me.PdfSetActualSizeZoomModeCheckItem2.Name = "PdfSetActualSizeZoomModeCheckItem2"
        '
        'PdfSetPageLevelZoomModeCheckItem2
        '
        Me.PdfSetPageLevelZoomModeCheckItem2.Id = 90
        Me.PdfSetPageLevelZoomModeCheckItem2.Name = "PdfSetPageLevelZoomModeCheckItem2"
        '
        'PdfSetFitWidthZoomModeCheckItem2
        '
        Me.PdfSetFitWidthZoomModeCheckItem2.Id = 91
        Me.PdfSetFitWidthZoomModeCheckItem2.Name = "PdfSetFitWidthZoomModeCheckItem2"
        '
        'PdfSetFitVisibleZoomModeCheckItem2
        '
        Me.PdfSetFitVisibleZoomModeCheckItem2.Id = 92
        Me.PdfSetFitVisibleZoomModeCheckItem2.Name = "PdfSetFitVisibleZoomModeCheckItem2"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(748, 51)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 518)
        Me.barDockControlBottom.Manager = Me.barManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(748, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 51)
        Me.barDockControlLeft.Manager = Me.barManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 467)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(748, 51)
        Me.barDockControlRight.Manager = Me.barManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 467)
        '
        'SkinBarSubItem1
        '
        Me.SkinBarSubItem1.Caption = "SkinBarSubItem1"
        Me.SkinBarSubItem1.Id = 8
        Me.SkinBarSubItem1.Name = "SkinBarSubItem1"
        '
        'SkinBarSubItem2
        '
        Me.SkinBarSubItem2.Caption = "Escanear Imagenes"
        Me.SkinBarSubItem2.Id = 9
        Me.SkinBarSubItem2.Name = "SkinBarSubItem2"
        '
        'SkinPaletteDropDownButtonItem1
        '
        Me.SkinPaletteDropDownButtonItem1.Enabled = False
        Me.SkinPaletteDropDownButtonItem1.Id = 10
        Me.SkinPaletteDropDownButtonItem1.Name = "SkinPaletteDropDownButtonItem1"
        '
        'RepositoryItemPageNumberEdit1
        '
        Me.RepositoryItemPageNumberEdit1.AutoHeight = False
        Me.RepositoryItemPageNumberEdit1.LabelFormat = "de {0}"
        Me.RepositoryItemPageNumberEdit1.Mask.EditMask = "########;"
        Me.RepositoryItemPageNumberEdit1.Name = "RepositoryItemPageNumberEdit1"
        Me.RepositoryItemPageNumberEdit1.Orientation = DevExpress.XtraEditors.PagerOrientation.Horizontal
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.lbldniper)
        Me.Panel1.Controls.Add(Me.txtFechaRegistro)
        Me.Panel1.Controls.Add(Me.txtNumeroRegistro)
        Me.Panel1.Controls.Add(Me.btnVer)
        Me.Panel1.Controls.Add(Me.txtFichero)
        Me.Panel1.Controls.Add(Me.btnQuitar)
        Me.Panel1.Controls.Add(Me.lblper)
        Me.Panel1.Controls.Add(Me.lbldeleg)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(134, 467)
        Me.Panel1.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(42, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 23)
        Me.Button1.TabIndex = 99
        Me.Button1.Text = "Ver"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'lbldniper
        '
        Me.lbldniper.Location = New System.Drawing.Point(45, 261)
        Me.lbldniper.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldniper.Name = "lbldniper"
        Me.lbldniper.Size = New System.Drawing.Size(66, 13)
        Me.lbldniper.TabIndex = 98
        Me.lbldniper.Text = "LabelControl2"
        Me.lbldniper.Visible = False
        '
        'txtFechaRegistro
        '
        Me.txtFechaRegistro.Location = New System.Drawing.Point(39, 358)
        Me.txtFechaRegistro.Name = "txtFechaRegistro"
        Me.txtFechaRegistro.ReadOnly = True
        Me.txtFechaRegistro.Size = New System.Drawing.Size(66, 21)
        Me.txtFechaRegistro.TabIndex = 97
        Me.txtFechaRegistro.TabStop = False
        Me.txtFechaRegistro.Visible = False
        '
        'txtNumeroRegistro
        '
        Me.txtNumeroRegistro.Location = New System.Drawing.Point(15, 314)
        Me.txtNumeroRegistro.Name = "txtNumeroRegistro"
        Me.txtNumeroRegistro.ReadOnly = True
        Me.txtNumeroRegistro.Size = New System.Drawing.Size(102, 21)
        Me.txtNumeroRegistro.TabIndex = 96
        Me.txtNumeroRegistro.TabStop = False
        Me.txtNumeroRegistro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumeroRegistro.Visible = False
        '
        'btnVer
        '
        Me.btnVer.Enabled = False
        Me.btnVer.Location = New System.Drawing.Point(42, 172)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(60, 23)
        Me.btnVer.TabIndex = 95
        Me.btnVer.Text = "Ver"
        Me.btnVer.UseVisualStyleBackColor = True
        Me.btnVer.Visible = False
        '
        'txtFichero
        '
        Me.txtFichero.Location = New System.Drawing.Point(29, 290)
        Me.txtFichero.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFichero.Name = "txtFichero"
        Me.txtFichero.Size = New System.Drawing.Size(75, 20)
        Me.txtFichero.TabIndex = 94
        Me.txtFichero.Visible = False
        '
        'btnQuitar
        '
        Me.btnQuitar.Enabled = False
        Me.btnQuitar.Location = New System.Drawing.Point(29, 102)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(73, 23)
        Me.btnQuitar.TabIndex = 93
        Me.btnQuitar.Text = "Quitar"
        Me.btnQuitar.UseVisualStyleBackColor = True
        '
        'lblper
        '
        Me.lblper.Location = New System.Drawing.Point(29, 225)
        Me.lblper.Margin = New System.Windows.Forms.Padding(2)
        Me.lblper.Name = "lblper"
        Me.lblper.Size = New System.Drawing.Size(66, 13)
        Me.lblper.TabIndex = 92
        Me.lblper.Text = "LabelControl2"
        Me.lblper.Visible = False
        '
        'lbldeleg
        '
        Me.lbldeleg.Location = New System.Drawing.Point(29, 392)
        Me.lbldeleg.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldeleg.Name = "lbldeleg"
        Me.lbldeleg.Size = New System.Drawing.Size(66, 13)
        Me.lbldeleg.TabIndex = 91
        Me.lbldeleg.Text = "LabelControl2"
        Me.lbldeleg.Visible = False
        '
        'PdfCommandBar1
        '
        Me.PdfCommandBar1.BarName = ""
        Me.PdfCommandBar1.Control = Nothing
        Me.PdfCommandBar1.DockCol = 0
        Me.PdfCommandBar1.DockRow = 0
        Me.PdfCommandBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.PdfCommandBar1.Text = ""
        '
        'PdfCommandBar2
        '
        Me.PdfCommandBar2.BarName = ""
        Me.PdfCommandBar2.Control = Nothing
        Me.PdfCommandBar2.DockCol = 0
        Me.PdfCommandBar2.DockRow = 0
        Me.PdfCommandBar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.PdfCommandBar2.Text = "<zx<zx<zx<"
        '
        'PdfCommandBar3
        '
        Me.PdfCommandBar3.BarName = ""
        Me.PdfCommandBar3.Control = Nothing
        Me.PdfCommandBar3.DockCol = 0
        Me.PdfCommandBar3.DockRow = 0
        Me.PdfCommandBar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.PdfCommandBar3.Text = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(134, 51)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(614, 467)
        Me.Panel2.TabIndex = 9
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PdfViewer1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(614, 467)
        Me.Panel4.TabIndex = 1
        '
        'PdfBarController1
        '
        Me.PdfBarController1.BarItems.Add(Me.PdfFileOpenBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfFileSaveAsBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfFilePrintBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfFindTextBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfPreviousPageBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfNextPageBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetPageNumberBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoomOutBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoomInBarItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom10CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom25CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom50CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom75CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom100CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom125CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom150CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom200CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom400CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom500CheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetActualSizeZoomModeCheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetPageLevelZoomModeCheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetFitWidthZoomModeCheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetFitVisibleZoomModeCheckItem2)
        Me.PdfBarController1.BarItems.Add(Me.PdfExactZoomListBarSubItem2)
        Me.PdfBarController1.Control = Me.PdfViewer1
        '
        'PdfFileOpenBarItem1
        '
        Me.PdfFileOpenBarItem1.Id = 54
        Me.PdfFileOpenBarItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys))
        Me.PdfFileOpenBarItem1.Name = "PdfFileOpenBarItem1"
        '
        'PdfFileSaveAsBarItem1
        '
        Me.PdfFileSaveAsBarItem1.Id = 53
        Me.PdfFileSaveAsBarItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.PdfFileSaveAsBarItem1.Name = "PdfFileSaveAsBarItem1"
        '
        'PdfFilePrintBarItem1
        '
        Me.PdfFilePrintBarItem1.Id = 52
        Me.PdfFilePrintBarItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.PdfFilePrintBarItem1.Name = "PdfFilePrintBarItem1"
        '
        'PdfFindTextBarItem1
        '
        Me.PdfFindTextBarItem1.Id = 51
        Me.PdfFindTextBarItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys))
        Me.PdfFindTextBarItem1.Name = "PdfFindTextBarItem1"
        '
        'PdfPreviousPageBarItem1
        '
        Me.PdfPreviousPageBarItem1.Id = 50
        Me.PdfPreviousPageBarItem1.Name = "PdfPreviousPageBarItem1"
        '
        'PdfNextPageBarItem1
        '
        Me.PdfNextPageBarItem1.Id = 49
        Me.PdfNextPageBarItem1.Name = "PdfNextPageBarItem1"
        '
        'PdfSetPageNumberBarItem1
        '
        Me.PdfSetPageNumberBarItem1.Edit = Me.RepositoryItemPageNumberEdit2
        Me.PdfSetPageNumberBarItem1.Id = 48
        Me.PdfSetPageNumberBarItem1.Name = "PdfSetPageNumberBarItem1"
        '
        'RepositoryItemPageNumberEdit2
        '
        Me.RepositoryItemPageNumberEdit2.LabelFormat = "de {0}"
        Me.RepositoryItemPageNumberEdit2.Mask.EditMask = "########;"
        Me.RepositoryItemPageNumberEdit2.Name = "RepositoryItemPageNumberEdit2"
        Me.RepositoryItemPageNumberEdit2.Orientation = DevExpress.XtraEditors.PagerOrientation.Horizontal
        '
        'PdfZoomOutBarItem1
        '
        Me.PdfZoomOutBarItem1.Id = 47
        Me.PdfZoomOutBarItem1.Name = "PdfZoomOutBarItem1"
        '
        'PdfZoomInBarItem1
        '
        Me.PdfZoomInBarItem1.Id = 46
        Me.PdfZoomInBarItem1.Name = "PdfZoomInBarItem1"
        '
        'PdfZoom10CheckItem1
        '
        Me.PdfZoom10CheckItem1.Id = 68
        Me.PdfZoom10CheckItem1.Name = "PdfZoom10CheckItem1"
        '
        'PdfZoom25CheckItem1
        '
        Me.PdfZoom25CheckItem1.Id = 67
        Me.PdfZoom25CheckItem1.Name = "PdfZoom25CheckItem1"
        '
        'PdfZoom50CheckItem1
        '
        Me.PdfZoom50CheckItem1.Id = 66
        Me.PdfZoom50CheckItem1.Name = "PdfZoom50CheckItem1"
        '
        'PdfZoom75CheckItem1
        '
        Me.PdfZoom75CheckItem1.Id = 65
        Me.PdfZoom75CheckItem1.Name = "PdfZoom75CheckItem1"
        '
        'PdfZoom100CheckItem1
        '
        Me.PdfZoom100CheckItem1.Id = 64
        Me.PdfZoom100CheckItem1.Name = "PdfZoom100CheckItem1"
        '
        'PdfZoom125CheckItem1
        '
        Me.PdfZoom125CheckItem1.Id = 63
        Me.PdfZoom125CheckItem1.Name = "PdfZoom125CheckItem1"
        '
        'PdfZoom150CheckItem1
        '
        Me.PdfZoom150CheckItem1.Id = 62
        Me.PdfZoom150CheckItem1.Name = "PdfZoom150CheckItem1"
        '
        'PdfZoom200CheckItem1
        '
        Me.PdfZoom200CheckItem1.Id = 61
        Me.PdfZoom200CheckItem1.Name = "PdfZoom200CheckItem1"
        '
        'PdfZoom400CheckItem1
        '
        Me.PdfZoom400CheckItem1.Id = 60
        Me.PdfZoom400CheckItem1.Name = "PdfZoom400CheckItem1"
        '
        'PdfZoom500CheckItem1
        '
        Me.PdfZoom500CheckItem1.Id = 59
        Me.PdfZoom500CheckItem1.Name = "PdfZoom500CheckItem1"
        '
        'PdfSetActualSizeZoomModeCheckItem1
        '
        Me.PdfSetActualSizeZoomModeCheckItem1.Id = 58
        Me.PdfSetActualSizeZoomModeCheckItem1.Name = "PdfSetActualSizeZoomModeCheckItem1"
        '
        'PdfSetPageLevelZoomModeCheckItem1
        '
        Me.PdfSetPageLevelZoomModeCheckItem1.Id = 57
        Me.PdfSetPageLevelZoomModeCheckItem1.Name = "PdfSetPageLevelZoomModeCheckItem1"
        '
        'PdfSetFitWidthZoomModeCheckItem1
        '
        Me.PdfSetFitWidthZoomModeCheckItem1.Id = 56
        Me.PdfSetFitWidthZoomModeCheckItem1.Name = "PdfSetFitWidthZoomModeCheckItem1"
        '
        'PdfSetFitVisibleZoomModeCheckItem1
        '
        Me.PdfSetFitVisibleZoomModeCheckItem1.Id = 55
        Me.PdfSetFitVisibleZoomModeCheckItem1.Name = "PdfSetFitVisibleZoomModeCheckItem1"
        '
        'PdfExactZoomListBarSubItem1
        '
        Me.PdfExactZoomListBarSubItem1.Id = 45
        Me.PdfExactZoomListBarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom10CheckItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom25CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom50CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom75CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom100CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom125CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom150CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom200CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom400CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom500CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetActualSizeZoomModeCheckItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetPageLevelZoomModeCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetFitWidthZoomModeCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetFitVisibleZoomModeCheckItem1)})
        Me.PdfExactZoomListBarSubItem1.Name = "PdfExactZoomListBarSubItem1"
        Me.PdfExactZoomListBarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'PdfCommentBar1
        '
        Me.PdfCommentBar1.BarName = ""
        Me.PdfCommentBar1.Control = Nothing
        Me.PdfCommentBar1.DockCol = 1
        Me.PdfCommentBar1.DockRow = 0
        Me.PdfCommentBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.PdfCommentBar1.Text = ""
        '
        'PdfTextHighlightBarItem1
        '
        Me.PdfTextHighlightBarItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.CheckDropDown
        Me.PdfTextHighlightBarItem1.Id = 44
        Me.PdfTextHighlightBarItem1.Name = "PdfTextHighlightBarItem1"
        '
        'PdfTextStrikethroughBarItem1
        '
        Me.PdfTextStrikethroughBarItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.CheckDropDown
        Me.PdfTextStrikethroughBarItem1.Id = 43
        Me.PdfTextStrikethroughBarItem1.Name = "PdfTextStrikethroughBarItem1"
        '
        'PdfTextUnderlineBarItem1
        '
        Me.PdfTextUnderlineBarItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.CheckDropDown
        Me.PdfTextUnderlineBarItem1.Id = 42
        Me.PdfTextUnderlineBarItem1.Name = "PdfTextUnderlineBarItem1"
        '
        'PdfExportFormDataBarItem1
        '
        Me.PdfExportFormDataBarItem1.Id = 41
        Me.PdfExportFormDataBarItem1.Name = "PdfExportFormDataBarItem1"
        '
        'PdfImportFormDataBarItem1
        '
        Me.PdfImportFormDataBarItem1.Id = 40
        Me.PdfImportFormDataBarItem1.Name = "PdfImportFormDataBarItem1"
        '
        'Escanear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 518)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "Escanear"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Escanear"
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPageNumberEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPageNumberEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtFichero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.PdfBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPageNumberEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend barManager1 As DevExpress.XtraBars.BarManager
    Friend bar2 As DevExpress.XtraBars.Bar
    Friend barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TsbPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripLabel1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripLabel2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbRegistrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbJustificante As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbEtiqueta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbSello As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbNuevo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents lbldniper As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFechaRegistro As TextBox
    Friend WithEvents txtNumeroRegistro As TextBox
    Friend WithEvents btnVer As Button
    Friend WithEvents txtFichero As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnQuitar As Button
    Friend WithEvents lblper As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbldeleg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SkinBarSubItem1 As DevExpress.XtraBars.SkinBarSubItem
    Friend WithEvents SkinBarSubItem2 As DevExpress.XtraBars.SkinBarSubItem
    Friend WithEvents SkinPaletteDropDownButtonItem1 As DevExpress.XtraBars.SkinPaletteDropDownButtonItem
    Friend WithEvents PdfCommandBar1 As DevExpress.XtraPdfViewer.Bars.PdfCommandBar
    Friend WithEvents PdfCommandBar2 As DevExpress.XtraPdfViewer.Bars.PdfCommandBar
    Friend WithEvents PdfCommandBar3 As DevExpress.XtraPdfViewer.Bars.PdfCommandBar
    Friend WithEvents RepositoryItemPageNumberEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PdfCommandBar4 As DevExpress.XtraPdfViewer.Bars.PdfCommandBar
    Friend WithEvents PdfViewer1 As DevExpress.XtraPdfViewer.PdfViewer
    Friend WithEvents PdfFileOpenBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem
    Friend WithEvents PdfFileSaveAsBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem
    Friend WithEvents PdfFilePrintBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem
    Friend WithEvents PdfFindTextBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem
    Friend WithEvents PdfPreviousPageBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem
    Friend WithEvents PdfNextPageBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem
    Friend WithEvents PdfSetPageNumberBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem
    Friend WithEvents RepositoryItemPageNumberEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit
    Friend WithEvents PdfZoomOutBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoomOutBarItem
    Friend WithEvents PdfZoomInBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoomInBarItem
    Friend WithEvents PdfExactZoomListBarSubItem2 As DevExpress.XtraPdfViewer.Bars.PdfExactZoomListBarSubItem
    Friend WithEvents PdfZoom10CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom10CheckItem
    Friend WithEvents PdfZoom25CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom25CheckItem
    Friend WithEvents PdfZoom50CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom50CheckItem
    Friend WithEvents PdfZoom75CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom75CheckItem
    Friend WithEvents PdfZoom100CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom100CheckItem
    Friend WithEvents PdfZoom125CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom125CheckItem
    Friend WithEvents PdfZoom150CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom150CheckItem
    Friend WithEvents PdfZoom200CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom200CheckItem
    Friend WithEvents PdfZoom400CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom400CheckItem
    Friend WithEvents PdfZoom500CheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfZoom500CheckItem
    Friend WithEvents PdfSetActualSizeZoomModeCheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfSetActualSizeZoomModeCheckItem
    Friend WithEvents PdfSetPageLevelZoomModeCheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfSetPageLevelZoomModeCheckItem
    Friend WithEvents PdfSetFitWidthZoomModeCheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfSetFitWidthZoomModeCheckItem
    Friend WithEvents PdfSetFitVisibleZoomModeCheckItem2 As DevExpress.XtraPdfViewer.Bars.PdfSetFitVisibleZoomModeCheckItem
    Friend WithEvents Panel4 As Panel
    Friend WithEvents PdfBarController1 As DevExpress.XtraPdfViewer.Bars.PdfBarController
    Friend WithEvents PdfFileOpenBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem
    Friend WithEvents PdfFileSaveAsBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem
    Friend WithEvents PdfFilePrintBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem
    Friend WithEvents PdfFindTextBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem
    Friend WithEvents PdfPreviousPageBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem
    Friend WithEvents PdfNextPageBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem
    Friend WithEvents PdfSetPageNumberBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem
    Friend WithEvents RepositoryItemPageNumberEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit
    Friend WithEvents PdfZoomOutBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoomOutBarItem
    Friend WithEvents PdfZoomInBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoomInBarItem
    Friend WithEvents PdfZoom10CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom10CheckItem
    Friend WithEvents PdfZoom25CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom25CheckItem
    Friend WithEvents PdfZoom50CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom50CheckItem
    Friend WithEvents PdfZoom75CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom75CheckItem
    Friend WithEvents PdfZoom100CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom100CheckItem
    Friend WithEvents PdfZoom125CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom125CheckItem
    Friend WithEvents PdfZoom150CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom150CheckItem
    Friend WithEvents PdfZoom200CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom200CheckItem
    Friend WithEvents PdfZoom400CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom400CheckItem
    Friend WithEvents PdfZoom500CheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoom500CheckItem
    Friend WithEvents PdfSetActualSizeZoomModeCheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfSetActualSizeZoomModeCheckItem
    Friend WithEvents PdfSetPageLevelZoomModeCheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfSetPageLevelZoomModeCheckItem
    Friend WithEvents PdfSetFitWidthZoomModeCheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfSetFitWidthZoomModeCheckItem
    Friend WithEvents PdfSetFitVisibleZoomModeCheckItem1 As DevExpress.XtraPdfViewer.Bars.PdfSetFitVisibleZoomModeCheckItem
    Friend WithEvents PdfExactZoomListBarSubItem1 As DevExpress.XtraPdfViewer.Bars.PdfExactZoomListBarSubItem
    Friend WithEvents PdfCommentBar1 As DevExpress.XtraPdfViewer.Bars.PdfCommentBar
    Friend WithEvents PdfTextHighlightBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfTextHighlightBarItem
    Friend WithEvents PdfTextStrikethroughBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfTextStrikethroughBarItem
    Friend WithEvents PdfTextUnderlineBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfTextUnderlineBarItem
    Friend WithEvents PdfExportFormDataBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfExportFormDataBarItem
    Friend WithEvents PdfImportFormDataBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfImportFormDataBarItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents PrintDocument2 As Printing.PrintDocument
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDialog2 As PrintDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
End Class
End Namespace

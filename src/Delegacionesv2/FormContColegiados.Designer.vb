Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormContColegiados
    Inherits Delegacionesv2.Formbase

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
        Me.RepositoryItemPageNumberEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Buttonjuzga = New System.Windows.Forms.Button()
        Me.Letrado = New System.Windows.Forms.TextBox()
        Me.Textletrado = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Numeroant = New System.Windows.Forms.Label()
        Me.txtfecha = New System.Windows.Forms.TextBox()
        Me.BtnNuevoReg = New CTSkinet.CTSkinetButton()
        Me.lbldniper = New System.Windows.Forms.Label()
        Me.lbldeleg = New DevExpress.XtraEditors.LabelControl()
        Me.bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.TsbPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripLabel1 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolStripLabel2 = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbRegistrar = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbJustificante = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbEtiqueta = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbSello = New DevExpress.XtraBars.BarButtonItem()
        Me.tsbNuevo = New DevExpress.XtraBars.BarButtonItem()
        Me.PdfFileOpenBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem()
        Me.PdfFileSaveAsBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem()
        Me.PdfFilePrintBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem()
        Me.PdfFindTextBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem()
        Me.PdfPreviousPageBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem()
        Me.PdfNextPageBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem()
        Me.PdfSetPageNumberBarItem2 = New DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem()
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
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.txtFichero = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFechaRegistro = New System.Windows.Forms.TextBox()
        Me.txtNumeroRegistro = New System.Windows.Forms.TextBox()
        Me.btnVer = New System.Windows.Forms.Button()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblper = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.PdfViewer1 = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.PdfCommandBar1 = New DevExpress.XtraPdfViewer.Bars.PdfCommandBar()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.PdfCommandBar4 = New DevExpress.XtraPdfViewer.Bars.PdfCommandBar()
        Me.PdfFileOpenBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem()
        Me.PdfFileSaveAsBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem()
        Me.PdfFilePrintBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem()
        Me.PdfFindTextBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem()
        Me.PdfPreviousPageBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem()
        Me.PdfNextPageBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem()
        Me.PdfSetPageNumberBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem()
        Me.PdfZoomOutBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoomOutBarItem()
        Me.PdfZoomInBarItem1 = New DevExpress.XtraPdfViewer.Bars.PdfZoomInBarItem()
        Me.PdfExactZoomListBarSubItem1 = New DevExpress.XtraPdfViewer.Bars.PdfExactZoomListBarSubItem()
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
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.SkinBarSubItem1 = New DevExpress.XtraBars.SkinBarSubItem()
        Me.SkinBarSubItem2 = New DevExpress.XtraBars.SkinBarSubItem()
        Me.SkinPaletteDropDownButtonItem1 = New DevExpress.XtraBars.SkinPaletteDropDownButtonItem()
        Me.RepositoryItemPageNumberEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit()
        Me.PdfBarController1 = New DevExpress.XtraPdfViewer.Bars.PdfBarController(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.RepositoryItemPageNumberEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtFichero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPageNumberEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PdfBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemPageNumberEdit3
        '
        Me.RepositoryItemPageNumberEdit3.AutoHeight = False
        Me.RepositoryItemPageNumberEdit3.LabelFormat = "de {0}"
        Me.RepositoryItemPageNumberEdit3.Mask.EditMask = "########;"
        Me.RepositoryItemPageNumberEdit3.Name = "RepositoryItemPageNumberEdit3"
        Me.RepositoryItemPageNumberEdit3.Orientation = DevExpress.XtraEditors.PagerOrientation.Horizontal
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.BorderColor = System.Drawing.Color.Navy
        Me.GroupControl1.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.Buttonjuzga)
        Me.GroupControl1.Controls.Add(Me.Letrado)
        Me.GroupControl1.Controls.Add(Me.Textletrado)
        Me.GroupControl1.Controls.Add(Me.Label25)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.Numeroant)
        Me.GroupControl1.Controls.Add(Me.txtfecha)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 53)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(370, 159)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Asignación de NIE - Registro"
        '
        'Buttonjuzga
        '
        Me.Buttonjuzga.Location = New System.Drawing.Point(139, 78)
        Me.Buttonjuzga.Margin = New System.Windows.Forms.Padding(2)
        Me.Buttonjuzga.Name = "Buttonjuzga"
        Me.Buttonjuzga.Size = New System.Drawing.Size(26, 19)
        Me.Buttonjuzga.TabIndex = 80
        Me.Buttonjuzga.Text = "..."
        Me.Buttonjuzga.UseVisualStyleBackColor = True
        '
        'Letrado
        '
        Me.Letrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Letrado.Location = New System.Drawing.Point(66, 76)
        Me.Letrado.Name = "Letrado"
        Me.Letrado.Size = New System.Drawing.Size(48, 23)
        Me.Letrado.TabIndex = 77
        '
        'Textletrado
        '
        Me.Textletrado.Location = New System.Drawing.Point(15, 120)
        Me.Textletrado.Name = "Textletrado"
        Me.Textletrado.ReadOnly = True
        Me.Textletrado.Size = New System.Drawing.Size(338, 21)
        Me.Textletrado.TabIndex = 79
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 83)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 78
        Me.Label25.Text = "Letrado"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 18)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Fecha"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Numeroant
        '
        Me.Numeroant.AutoSize = True
        Me.Numeroant.Location = New System.Drawing.Point(857, 22)
        Me.Numeroant.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Numeroant.Name = "Numeroant"
        Me.Numeroant.Size = New System.Drawing.Size(13, 13)
        Me.Numeroant.TabIndex = 19
        Me.Numeroant.Text = "0"
        Me.Numeroant.Visible = False
        '
        'txtfecha
        '
        Me.txtfecha.Location = New System.Drawing.Point(71, 35)
        Me.txtfecha.Name = "txtfecha"
        Me.txtfecha.ReadOnly = True
        Me.txtfecha.Size = New System.Drawing.Size(74, 21)
        Me.txtfecha.TabIndex = 0
        '
        'BtnNuevoReg
        '
        Me.BtnNuevoReg.BackColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.FlatAppearance.BorderColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.FlatAppearance.BorderSize = 0
        Me.BtnNuevoReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNuevoReg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevoReg.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnNuevoReg.Location = New System.Drawing.Point(83, 257)
        Me.BtnNuevoReg.MainColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.Name = "BtnNuevoReg"
        Me.BtnNuevoReg.Size = New System.Drawing.Size(192, 35)
        Me.BtnNuevoReg.TabIndex = 10
        Me.BtnNuevoReg.Text = "Escanear Contrato Firma Dig."
        Me.BtnNuevoReg.UseVisualStyleBackColor = False
        '
        'lbldniper
        '
        Me.lbldniper.AutoSize = True
        Me.lbldniper.Location = New System.Drawing.Point(50, 625)
        Me.lbldniper.Name = "lbldniper"
        Me.lbldniper.Size = New System.Drawing.Size(0, 13)
        Me.lbldniper.TabIndex = 51
        Me.lbldniper.Visible = False
        '
        'lbldeleg
        '
        Me.lbldeleg.Location = New System.Drawing.Point(27, 640)
        Me.lbldeleg.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldeleg.Name = "lbldeleg"
        Me.lbldeleg.Size = New System.Drawing.Size(41, 13)
        Me.lbldeleg.TabIndex = 71
        Me.lbldeleg.Text = "Sanlucar"
        Me.lbldeleg.Visible = False
        '
        'bar2
        '
        Me.bar2.BarName = "Main menu"
        Me.bar2.DockCol = 0
        Me.bar2.DockRow = 0
        Me.bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bar2.FloatLocation = New System.Drawing.Point(53, 136)
        Me.bar2.OptionsBar.MultiLine = True
        Me.bar2.OptionsBar.UseWholeRow = True
        Me.bar2.Text = "Main menu"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(53, 136)
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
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
        'PdfFileOpenBarItem2
        '
        Me.PdfFileOpenBarItem2.Id = 69
        Me.PdfFileOpenBarItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O))
        Me.PdfFileOpenBarItem2.Name = "PdfFileOpenBarItem2"
        '
        'PdfFileSaveAsBarItem2
        '
        Me.PdfFileSaveAsBarItem2.Id = 70
        Me.PdfFileSaveAsBarItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S))
        Me.PdfFileSaveAsBarItem2.Name = "PdfFileSaveAsBarItem2"
        '
        'PdfFilePrintBarItem2
        '
        Me.PdfFilePrintBarItem2.Id = 71
        Me.PdfFilePrintBarItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P))
        Me.PdfFilePrintBarItem2.Name = "PdfFilePrintBarItem2"
        '
        'PdfFindTextBarItem2
        '
        Me.PdfFindTextBarItem2.Id = 72
        Me.PdfFindTextBarItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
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
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1060, 51)
        Me.BarDockControl4.Manager = Nothing
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 619)
        '
        'txtFichero
        '
        Me.txtFichero.Location = New System.Drawing.Point(78, 327)
        Me.txtFichero.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFichero.Name = "txtFichero"
        Me.txtFichero.Size = New System.Drawing.Size(75, 20)
        Me.txtFichero.TabIndex = 95
        Me.txtFichero.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(56, 484)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl1.TabIndex = 105
        Me.LabelControl1.Text = "LabelControl2"
        Me.LabelControl1.Visible = False
        '
        'txtFechaRegistro
        '
        Me.txtFechaRegistro.Location = New System.Drawing.Point(50, 581)
        Me.txtFechaRegistro.Name = "txtFechaRegistro"
        Me.txtFechaRegistro.ReadOnly = True
        Me.txtFechaRegistro.Size = New System.Drawing.Size(66, 20)
        Me.txtFechaRegistro.TabIndex = 104
        Me.txtFechaRegistro.TabStop = False
        Me.txtFechaRegistro.Visible = False
        '
        'txtNumeroRegistro
        '
        Me.txtNumeroRegistro.Location = New System.Drawing.Point(26, 537)
        Me.txtNumeroRegistro.Name = "txtNumeroRegistro"
        Me.txtNumeroRegistro.ReadOnly = True
        Me.txtNumeroRegistro.Size = New System.Drawing.Size(102, 20)
        Me.txtNumeroRegistro.TabIndex = 103
        Me.txtNumeroRegistro.TabStop = False
        Me.txtNumeroRegistro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumeroRegistro.Visible = False
        '
        'btnVer
        '
        Me.btnVer.Enabled = False
        Me.btnVer.Location = New System.Drawing.Point(53, 395)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(60, 23)
        Me.btnVer.TabIndex = 102
        Me.btnVer.Text = "Ver"
        Me.btnVer.UseVisualStyleBackColor = True
        Me.btnVer.Visible = False
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(40, 513)
        Me.TextEdit1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(75, 20)
        Me.TextEdit1.TabIndex = 101
        Me.TextEdit1.Visible = False
        '
        'lblper
        '
        Me.lblper.Location = New System.Drawing.Point(40, 448)
        Me.lblper.Margin = New System.Windows.Forms.Padding(2)
        Me.lblper.Name = "lblper"
        Me.lblper.Size = New System.Drawing.Size(66, 13)
        Me.lblper.TabIndex = 100
        Me.lblper.Text = "LabelControl2"
        Me.lblper.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(40, 615)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 99
        Me.LabelControl2.Text = "LabelControl2"
        Me.LabelControl2.Visible = False
        '
        'btnQuitar
        '
        Me.btnQuitar.Enabled = False
        Me.btnQuitar.Location = New System.Drawing.Point(151, 228)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(73, 23)
        Me.btnQuitar.TabIndex = 106
        Me.btnQuitar.Text = "Quitar"
        Me.btnQuitar.UseVisualStyleBackColor = True
        '
        'PdfViewer1
        '
        Me.PdfViewer1.Location = New System.Drawing.Point(412, 75)
        Me.PdfViewer1.Name = "PdfViewer1"
        Me.PdfViewer1.Size = New System.Drawing.Size(636, 578)
        Me.PdfViewer1.TabIndex = 112
        Me.PdfViewer1.ZoomMode = DevExpress.XtraPdfViewer.PdfZoomMode.FitToVisible
        '
        'PdfCommandBar1
        '
        Me.PdfCommandBar1.BarName = ""
        Me.PdfCommandBar1.Control = Me.PdfViewer1
        Me.PdfCommandBar1.DockCol = 0
        Me.PdfCommandBar1.DockRow = 1
        Me.PdfCommandBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.PdfCommandBar1.FloatLocation = New System.Drawing.Point(285, 207)
        Me.PdfCommandBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFileOpenBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFileSaveAsBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFilePrintBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFindTextBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfPreviousPageBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfNextPageBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetPageNumberBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoomOutBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoomInBarItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfExactZoomListBarSubItem2)})
        Me.PdfCommandBar1.Offset = 335
        Me.PdfCommandBar1.Text = ""
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 51)
        Me.BarDockControl1.Manager = Nothing
        Me.BarDockControl1.Size = New System.Drawing.Size(1060, 0)
        '
        'barManager1
        '
        Me.barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3, Me.PdfCommandBar4})
        Me.barManager1.DockControls.Add(Me.barDockControlTop)
        Me.barManager1.DockControls.Add(Me.barDockControlBottom)
        Me.barManager1.DockControls.Add(Me.barDockControlLeft)
        Me.barManager1.DockControls.Add(Me.barDockControlRight)
        Me.barManager1.Form = Me
        Me.barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.SkinBarSubItem1, Me.SkinBarSubItem2, Me.SkinPaletteDropDownButtonItem1, Me.PdfFileOpenBarItem1, Me.PdfFileSaveAsBarItem1, Me.PdfFilePrintBarItem1, Me.PdfFindTextBarItem1, Me.PdfPreviousPageBarItem1, Me.PdfNextPageBarItem1, Me.PdfSetPageNumberBarItem1, Me.PdfZoomOutBarItem1, Me.PdfZoomInBarItem1, Me.PdfExactZoomListBarSubItem1, Me.PdfZoom10CheckItem1, Me.PdfZoom25CheckItem1, Me.PdfZoom50CheckItem1, Me.PdfZoom75CheckItem1, Me.PdfZoom100CheckItem1, Me.PdfZoom125CheckItem1, Me.PdfZoom150CheckItem1, Me.PdfZoom200CheckItem1, Me.PdfZoom400CheckItem1, Me.PdfZoom500CheckItem1, Me.PdfSetActualSizeZoomModeCheckItem1, Me.PdfSetPageLevelZoomModeCheckItem1, Me.PdfSetFitWidthZoomModeCheckItem1, Me.PdfSetFitVisibleZoomModeCheckItem1})
        Me.barManager1.MainMenu = Me.Bar3
        Me.barManager1.MaxItemId = 93
        Me.barManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPageNumberEdit1, Me.RepositoryItemPageNumberEdit3})
        '
        'Bar3
        '
        Me.Bar3.BarName = "Main menu"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.FloatLocation = New System.Drawing.Point(53, 136)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8)})
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Main menu"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Escanear Imagenes"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ItemAppearance.Normal.BackColor = System.Drawing.Color.Cyan
        Me.BarButtonItem1.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem1.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Archivo Pdf"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ItemAppearance.Normal.BackColor = System.Drawing.Color.Aquamarine
        Me.BarButtonItem2.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem2.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem2.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.White
        Me.BarButtonItem2.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BarButtonItem2.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem2.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Escanear Imagenes Doble Cara"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ItemAppearance.Normal.BackColor = System.Drawing.Color.Cyan
        Me.BarButtonItem3.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem3.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem3.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Regitrar"
        Me.BarButtonItem4.Id = 3
        Me.BarButtonItem4.ItemAppearance.Normal.BackColor = System.Drawing.Color.Salmon
        Me.BarButtonItem4.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem4.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem4.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem4.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.White
        Me.BarButtonItem4.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Justificante"
        Me.BarButtonItem5.Id = 4
        Me.BarButtonItem5.ItemAppearance.Normal.BackColor = System.Drawing.Color.MidnightBlue
        Me.BarButtonItem5.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BarButtonItem5.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem5.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem5.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Etiqueta"
        Me.BarButtonItem6.Id = 5
        Me.BarButtonItem6.ItemAppearance.Normal.BackColor = System.Drawing.Color.HotPink
        Me.BarButtonItem6.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem6.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem6.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Sello"
        Me.BarButtonItem7.Id = 6
        Me.BarButtonItem7.ItemAppearance.Normal.BackColor = System.Drawing.Color.MediumPurple
        Me.BarButtonItem7.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem7.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem7.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Nuevo"
        Me.BarButtonItem8.Id = 7
        Me.BarButtonItem8.ItemAppearance.Normal.BackColor = System.Drawing.Color.Aquamarine
        Me.BarButtonItem8.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem8.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.BarButtonItem8.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'PdfCommandBar4
        '
        Me.PdfCommandBar4.Control = Me.PdfViewer1
        Me.PdfCommandBar4.DockCol = 0
        Me.PdfCommandBar4.DockRow = 1
        Me.PdfCommandBar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.PdfCommandBar4.FloatLocation = New System.Drawing.Point(285, 207)
        Me.PdfCommandBar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFileOpenBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFileSaveAsBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFilePrintBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfFindTextBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfPreviousPageBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfNextPageBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetPageNumberBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoomOutBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoomInBarItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfExactZoomListBarSubItem1)})
        Me.PdfCommandBar4.Offset = 566
        '
        'PdfFileOpenBarItem1
        '
        Me.PdfFileOpenBarItem1.Id = 69
        Me.PdfFileOpenBarItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O))
        Me.PdfFileOpenBarItem1.Name = "PdfFileOpenBarItem1"
        '
        'PdfFileSaveAsBarItem1
        '
        Me.PdfFileSaveAsBarItem1.Id = 70
        Me.PdfFileSaveAsBarItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S))
        Me.PdfFileSaveAsBarItem1.Name = "PdfFileSaveAsBarItem1"
        '
        'PdfFilePrintBarItem1
        '
        Me.PdfFilePrintBarItem1.Id = 71
        Me.PdfFilePrintBarItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P))
        Me.PdfFilePrintBarItem1.Name = "PdfFilePrintBarItem1"
        '
        'PdfFindTextBarItem1
        '
        Me.PdfFindTextBarItem1.Id = 72
        Me.PdfFindTextBarItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F))
        Me.PdfFindTextBarItem1.Name = "PdfFindTextBarItem1"
        '
        'PdfPreviousPageBarItem1
        '
        Me.PdfPreviousPageBarItem1.Id = 73
        Me.PdfPreviousPageBarItem1.Name = "PdfPreviousPageBarItem1"
        '
        'PdfNextPageBarItem1
        '
        Me.PdfNextPageBarItem1.Id = 74
        Me.PdfNextPageBarItem1.Name = "PdfNextPageBarItem1"
        '
        'PdfSetPageNumberBarItem1
        '
        Me.PdfSetPageNumberBarItem1.Edit = Me.RepositoryItemPageNumberEdit3
        Me.PdfSetPageNumberBarItem1.EditValue = 0
        Me.PdfSetPageNumberBarItem1.Enabled = False
        Me.PdfSetPageNumberBarItem1.Id = 75
        Me.PdfSetPageNumberBarItem1.Name = "PdfSetPageNumberBarItem1"
        '
        'PdfZoomOutBarItem1
        '
        Me.PdfZoomOutBarItem1.Id = 76
        Me.PdfZoomOutBarItem1.Name = "PdfZoomOutBarItem1"
        '
        'PdfZoomInBarItem1
        '
        Me.PdfZoomInBarItem1.Id = 77
        Me.PdfZoomInBarItem1.Name = "PdfZoomInBarItem1"
        '
        'PdfExactZoomListBarSubItem1
        '
        Me.PdfExactZoomListBarSubItem1.Id = 78
        Me.PdfExactZoomListBarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom10CheckItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom25CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom50CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom75CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom100CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom125CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom150CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom200CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom400CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfZoom500CheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetActualSizeZoomModeCheckItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetPageLevelZoomModeCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetFitWidthZoomModeCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfSetFitVisibleZoomModeCheckItem1)})
        Me.PdfExactZoomListBarSubItem1.Name = "PdfExactZoomListBarSubItem1"
        Me.PdfExactZoomListBarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'PdfZoom10CheckItem1
        '
        Me.PdfZoom10CheckItem1.Id = 79
        Me.PdfZoom10CheckItem1.Name = "PdfZoom10CheckItem1"
        '
        'PdfZoom25CheckItem1
        '
        Me.PdfZoom25CheckItem1.Id = 80
        Me.PdfZoom25CheckItem1.Name = "PdfZoom25CheckItem1"
        '
        'PdfZoom50CheckItem1
        '
        Me.PdfZoom50CheckItem1.Id = 81
        Me.PdfZoom50CheckItem1.Name = "PdfZoom50CheckItem1"
        '
        'PdfZoom75CheckItem1
        '
        Me.PdfZoom75CheckItem1.Id = 82
        Me.PdfZoom75CheckItem1.Name = "PdfZoom75CheckItem1"
        '
        'PdfZoom100CheckItem1
        '
        Me.PdfZoom100CheckItem1.Id = 83
        Me.PdfZoom100CheckItem1.Name = "PdfZoom100CheckItem1"
        '
        'PdfZoom125CheckItem1
        '
        Me.PdfZoom125CheckItem1.Id = 84
        Me.PdfZoom125CheckItem1.Name = "PdfZoom125CheckItem1"
        '
        'PdfZoom150CheckItem1
        '
        Me.PdfZoom150CheckItem1.Id = 85
        Me.PdfZoom150CheckItem1.Name = "PdfZoom150CheckItem1"
        '
        'PdfZoom200CheckItem1
        '
        Me.PdfZoom200CheckItem1.Id = 86
        Me.PdfZoom200CheckItem1.Name = "PdfZoom200CheckItem1"
        '
        'PdfZoom400CheckItem1
        '
        Me.PdfZoom400CheckItem1.Id = 87
        Me.PdfZoom400CheckItem1.Name = "PdfZoom400CheckItem1"
        '
        'PdfZoom500CheckItem1
        '
        Me.PdfZoom500CheckItem1.Id = 88
        Me.PdfZoom500CheckItem1.Name = "PdfZoom500CheckItem1"
        '
        'PdfSetActualSizeZoomModeCheckItem1
        '
        Me.PdfSetActualSizeZoomModeCheckItem1.Id = 89
        Me.PdfSetActualSizeZoomModeCheckItem1.Name = "PdfSetActualSizeZoomModeCheckItem1"
        '
        'PdfSetPageLevelZoomModeCheckItem1
        '
        Me.PdfSetPageLevelZoomModeCheckItem1.Id = 90
        Me.PdfSetPageLevelZoomModeCheckItem1.Name = "PdfSetPageLevelZoomModeCheckItem1"
        '
        'PdfSetFitWidthZoomModeCheckItem1
        '
        Me.PdfSetFitWidthZoomModeCheckItem1.Id = 91
        Me.PdfSetFitWidthZoomModeCheckItem1.Name = "PdfSetFitWidthZoomModeCheckItem1"
        '
        'PdfSetFitVisibleZoomModeCheckItem1
        '
        Me.PdfSetFitVisibleZoomModeCheckItem1.Id = 92
        Me.PdfSetFitVisibleZoomModeCheckItem1.Name = "PdfSetFitVisibleZoomModeCheckItem1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1060, 51)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 670)
        Me.barDockControlBottom.Manager = Me.barManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1060, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 51)
        Me.barDockControlLeft.Manager = Me.barManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 619)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1060, 51)
        Me.barDockControlRight.Manager = Me.barManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 619)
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
        'PdfBarController1
        '
        Me.PdfBarController1.BarItems.Add(Me.PdfFileOpenBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfFileSaveAsBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfFilePrintBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfFindTextBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfPreviousPageBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfNextPageBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetPageNumberBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoomOutBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoomInBarItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom10CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom25CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom50CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom75CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom100CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom125CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom150CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom200CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom400CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfZoom500CheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetActualSizeZoomModeCheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetPageLevelZoomModeCheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetFitWidthZoomModeCheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfSetFitVisibleZoomModeCheckItem1)
        Me.PdfBarController1.BarItems.Add(Me.PdfExactZoomListBarSubItem1)
        Me.PdfBarController1.Control = Me.PdfViewer1
        '
        'FormContColegiados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1060, 670)
        Me.Controls.Add(Me.PdfViewer1)
        Me.Controls.Add(Me.btnQuitar)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtFechaRegistro)
        Me.Controls.Add(Me.txtNumeroRegistro)
        Me.Controls.Add(Me.btnVer)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.lblper)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtFichero)
        Me.Controls.Add(Me.lbldeleg)
        Me.Controls.Add(Me.lbldniper)
        Me.Controls.Add(Me.BtnNuevoReg)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FormContColegiados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Controls.SetChildIndex(Me.barDockControlTop, 0)
        Me.Controls.SetChildIndex(Me.barDockControlBottom, 0)
        Me.Controls.SetChildIndex(Me.barDockControlRight, 0)
        Me.Controls.SetChildIndex(Me.barDockControlLeft, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl1, 0)
        Me.Controls.SetChildIndex(Me.BarDockControl4, 0)
        Me.Controls.SetChildIndex(Me.GroupControl1, 0)
        Me.Controls.SetChildIndex(Me.BtnNuevoReg, 0)
        Me.Controls.SetChildIndex(Me.lbldniper, 0)
        Me.Controls.SetChildIndex(Me.lbldeleg, 0)
        Me.Controls.SetChildIndex(Me.txtFichero, 0)
        Me.Controls.SetChildIndex(Me.LabelControl2, 0)
        Me.Controls.SetChildIndex(Me.lblper, 0)
        Me.Controls.SetChildIndex(Me.TextEdit1, 0)
        Me.Controls.SetChildIndex(Me.btnVer, 0)
        Me.Controls.SetChildIndex(Me.txtNumeroRegistro, 0)
        Me.Controls.SetChildIndex(Me.txtFechaRegistro, 0)
        Me.Controls.SetChildIndex(Me.LabelControl1, 0)
        Me.Controls.SetChildIndex(Me.btnQuitar, 0)
        Me.Controls.SetChildIndex(Me.PdfViewer1, 0)
        CType(Me.RepositoryItemPageNumberEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtFichero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPageNumberEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PdfBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Numeroant As System.Windows.Forms.Label
    Friend WithEvents txtfecha As System.Windows.Forms.TextBox
    Friend WithEvents Letrado As System.Windows.Forms.TextBox
    Friend WithEvents Textletrado As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Buttonjuzga As System.Windows.Forms.Button
    Friend WithEvents BtnNuevoReg As CTSkinet.CTSkinetButton
    Friend WithEvents lbldniper As System.Windows.Forms.Label
    Friend WithEvents lbldeleg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents TsbPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripLabel1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripLabel2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbRegistrar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbJustificante As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbEtiqueta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbSello As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsbNuevo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PdfFileOpenBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem
    Friend WithEvents PdfFileSaveAsBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem
    Friend WithEvents PdfFilePrintBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem
    Friend WithEvents PdfFindTextBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem
    Friend WithEvents PdfPreviousPageBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem
    Friend WithEvents PdfNextPageBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem
    Friend WithEvents PdfSetPageNumberBarItem2 As DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem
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
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents txtFichero As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFechaRegistro As System.Windows.Forms.TextBox
    Friend WithEvents txtNumeroRegistro As System.Windows.Forms.TextBox
    Friend WithEvents btnVer As System.Windows.Forms.Button
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblper As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents PdfViewer1 As DevExpress.XtraPdfViewer.PdfViewer
    Friend WithEvents PdfCommandBar1 As DevExpress.XtraPdfViewer.Bars.PdfCommandBar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PdfCommandBar4 As DevExpress.XtraPdfViewer.Bars.PdfCommandBar
    Friend WithEvents PdfFileOpenBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfFileOpenBarItem
    Friend WithEvents PdfFileSaveAsBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfFileSaveAsBarItem
    Friend WithEvents PdfFilePrintBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfFilePrintBarItem
    Friend WithEvents PdfFindTextBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfFindTextBarItem
    Friend WithEvents PdfPreviousPageBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfPreviousPageBarItem
    Friend WithEvents PdfNextPageBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfNextPageBarItem
    Friend WithEvents PdfSetPageNumberBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfSetPageNumberBarItem
    Friend WithEvents RepositoryItemPageNumberEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit
    Friend WithEvents PdfZoomOutBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoomOutBarItem
    Friend WithEvents PdfZoomInBarItem1 As DevExpress.XtraPdfViewer.Bars.PdfZoomInBarItem
    Friend WithEvents PdfExactZoomListBarSubItem1 As DevExpress.XtraPdfViewer.Bars.PdfExactZoomListBarSubItem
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
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SkinBarSubItem1 As DevExpress.XtraBars.SkinBarSubItem
    Friend WithEvents SkinBarSubItem2 As DevExpress.XtraBars.SkinBarSubItem
    Friend WithEvents SkinPaletteDropDownButtonItem1 As DevExpress.XtraBars.SkinPaletteDropDownButtonItem
    Friend WithEvents RepositoryItemPageNumberEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPageNumberEdit
    Friend WithEvents PdfBarController1 As DevExpress.XtraPdfViewer.Bars.PdfBarController
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDialog2 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
End Namespace

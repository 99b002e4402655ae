Namespace Delegacionesv2
Partial Class FormAsignaNIE
    Inherits Formbase

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CBpartido = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numeronie = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Numeroant = New System.Windows.Forms.Label()
        Me.txtfecha = New System.Windows.Forms.TextBox()
        Me.txtRegistro = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.TXTPiso = New DevExpress.XtraEditors.TextEdit()
        Me.TXTEscalera = New DevExpress.XtraEditors.TextEdit()
        Me.TXTPuerta = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TXTLetra = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TXTnumcalle = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.RadioGroup4 = New DevExpress.XtraEditors.RadioGroup()
        Me.RadioGroup3 = New DevExpress.XtraEditors.RadioGroup()
        Me.RadioGroup2 = New DevExpress.XtraEditors.RadioGroup()
        Me.LblPrestaciones = New System.Windows.Forms.Label()
        Me.ComboPrestaciones = New CTSkinet.CTSkinetCombo()
        Me.FprestacionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataLocal = New Delegacionesv2.DataLocal()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LblMunicipio = New System.Windows.Forms.Label()
        Me.LblCodigoINE = New System.Windows.Forms.Label()
        Me.TXTOtros = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LblTipoVia = New System.Windows.Forms.Label()
        Me.ComboTipovia = New CTSkinet.CTSkinetCombo()
        Me.FTipoViaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.violencia = New System.Windows.Forms.CheckBox()
        Me.tipod = New System.Windows.Forms.Label()
        Me.REgEco = New System.Windows.Forms.ComboBox()
        Me.FREGIMENECOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EstCivil = New System.Windows.Forms.ComboBox()
        Me.FECIVILBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.niso = New System.Windows.Forms.Label()
        Me.naciniso = New System.Windows.Forms.ComboBox()
        Me.FPAISISOBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DelegacionesDataSet = New Delegacionesv2.DelegacionesDataSet()
        Me.combotipodoc = New System.Windows.Forms.ComboBox()
        Me.TDNIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btcp = New System.Windows.Forms.Button()
        Me.txtcp = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Butpareja = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Btrepre = New System.Windows.Forms.Button()
        Me.Checkmenor = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Checkaut = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtcif = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtmovil = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtfijo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtprovi = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtpobla = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtdomicilio = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblnombre = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtnombre1 = New System.Windows.Forms.TextBox()
        Me.txtape2 = New System.Windows.Forms.TextBox()
        Me.Txtape1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FPAISISOBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.FechaG = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.materiac = New System.Windows.Forms.ComboBox()
        Me.Letrado = New System.Windows.Forms.TextBox()
        Me.Buttonjuzga = New System.Windows.Forms.Button()
        Me.Tribunal = New System.Windows.Forms.TextBox()
        Me.txtautos = New System.Windows.Forms.MaskedTextBox()
        Me.txtnig = New System.Windows.Forms.MaskedTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextNumproced = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextProced = New System.Windows.Forms.TextBox()
        Me.TextFechaejec = New System.Windows.Forms.TextBox()
        Me.Ejec = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Textletrado = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextSitu = New System.Windows.Forms.TextBox()
        Me.Texttribu = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextObserva = New System.Windows.Forms.TextBox()
        Me.BtnDni2 = New CTSkinet.CTSkinetButton()
        Me.BtnSolicitud = New CTSkinet.CTSkinetButton()
        Me.BtnOtros = New CTSkinet.CTSkinetButton()
        Me.BtnSetencia = New CTSkinet.CTSkinetButton()
        Me.BtnDNI1 = New CTSkinet.CTSkinetButton()
        Me.BtnNuevoReg = New CTSkinet.CTSkinetButton()
        Me.BtnPetNIE = New CTSkinet.CTSkinetButton()
        Me.FPAIS_ISOTableAdapter = New Delegacionesv2.DataLocalTableAdapters.FPAIS_ISOTableAdapter()
        Me.FECIVILTableAdapter = New Delegacionesv2.DataLocalTableAdapters.FECIVILTableAdapter()
        Me.FREGIMENECOTableAdapter = New Delegacionesv2.DataLocalTableAdapters.FREGIMENECOTableAdapter()
        Me.FprestacionesTableAdapter = New Delegacionesv2.DataLocalTableAdapters.FprestacionesTableAdapter()
        Me.lbldniper = New System.Windows.Forms.Label()
        Me.lbldeleg = New DevExpress.XtraEditors.LabelControl()
        Me.TDNITableAdapter = New Delegacionesv2.DataLocalTableAdapters.TDNITableAdapter()
        Me.FTipoViaTableAdapter = New Delegacionesv2.DataLocalTableAdapters.FTipoViaTableAdapter()
        Me.FPAIS_ISOTableAdapter1 = New Delegacionesv2.DelegacionesDataSetTableAdapters.FPAIS_ISOTableAdapter()
        Me.TextObservaPDF = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.TXTPiso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TXTEscalera.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FprestacionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FTipoViaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FREGIMENECOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FECIVILBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FPAISISOBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelegacionesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TDNIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FPAISISOBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.BorderColor = System.Drawing.Color.Navy
        Me.GroupControl1.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.RadioGroup1)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.CBpartido)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.numeronie)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.Numeroant)
        Me.GroupControl1.Controls.Add(Me.txtfecha)
        Me.GroupControl1.Controls.Add(Me.txtRegistro)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Location = New System.Drawing.Point(23, 32)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1009, 62)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Asignación de NIE - Registro"
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(466, 26)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("C", "Civil"), New DevExpress.XtraEditors.Controls.RadioGroupItem("P", "Penal"), New DevExpress.XtraEditors.Controls.RadioGroupItem("E", "Extranjeria")})
        Me.RadioGroup1.Size = New System.Drawing.Size(200, 33)
        Me.RadioGroup1.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(42, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 18)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Fecha"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'CBpartido
        '
        Me.CBpartido.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBpartido.FormattingEnabled = True
        Me.CBpartido.Location = New System.Drawing.Point(766, 31)
        Me.CBpartido.Name = "CBpartido"
        Me.CBpartido.Size = New System.Drawing.Size(133, 24)
        Me.CBpartido.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(686, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Partido Judicial"
        '
        'numeronie
        '
        Me.numeronie.AutoSize = True
        Me.numeronie.Location = New System.Drawing.Point(904, 36)
        Me.numeronie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.numeronie.Name = "numeronie"
        Me.numeronie.Size = New System.Drawing.Size(13, 13)
        Me.numeronie.TabIndex = 20
        Me.numeronie.Text = "0"
        Me.numeronie.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(442, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Tipo"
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
        Me.txtfecha.Location = New System.Drawing.Point(98, 33)
        Me.txtfecha.Name = "txtfecha"
        Me.txtfecha.ReadOnly = True
        Me.txtfecha.Size = New System.Drawing.Size(74, 21)
        Me.txtfecha.TabIndex = 0
        '
        'txtRegistro
        '
        Me.txtRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegistro.Location = New System.Drawing.Point(267, 31)
        Me.txtRegistro.Name = "txtRegistro"
        Me.txtRegistro.ReadOnly = True
        Me.txtRegistro.Size = New System.Drawing.Size(138, 23)
        Me.txtRegistro.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(182, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Registro (NIE)"
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.BorderColor = System.Drawing.Color.Navy
        Me.GroupControl2.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.TXTPiso)
        Me.GroupControl2.Controls.Add(Me.TXTEscalera)
        Me.GroupControl2.Controls.Add(Me.TXTPuerta)
        Me.GroupControl2.Controls.Add(Me.Label36)
        Me.GroupControl2.Controls.Add(Me.Label35)
        Me.GroupControl2.Controls.Add(Me.Label34)
        Me.GroupControl2.Controls.Add(Me.TXTLetra)
        Me.GroupControl2.Controls.Add(Me.Label33)
        Me.GroupControl2.Controls.Add(Me.TXTnumcalle)
        Me.GroupControl2.Controls.Add(Me.Label32)
        Me.GroupControl2.Controls.Add(Me.RadioGroup4)
        Me.GroupControl2.Controls.Add(Me.RadioGroup3)
        Me.GroupControl2.Controls.Add(Me.RadioGroup2)
        Me.GroupControl2.Controls.Add(Me.LblPrestaciones)
        Me.GroupControl2.Controls.Add(Me.ComboPrestaciones)
        Me.GroupControl2.Controls.Add(Me.Label38)
        Me.GroupControl2.Controls.Add(Me.LblMunicipio)
        Me.GroupControl2.Controls.Add(Me.LblCodigoINE)
        Me.GroupControl2.Controls.Add(Me.TXTOtros)
        Me.GroupControl2.Controls.Add(Me.Label37)
        Me.GroupControl2.Controls.Add(Me.LblTipoVia)
        Me.GroupControl2.Controls.Add(Me.ComboTipovia)
        Me.GroupControl2.Controls.Add(Me.Label31)
        Me.GroupControl2.Controls.Add(Me.violencia)
        Me.GroupControl2.Controls.Add(Me.tipod)
        Me.GroupControl2.Controls.Add(Me.REgEco)
        Me.GroupControl2.Controls.Add(Me.EstCivil)
        Me.GroupControl2.Controls.Add(Me.niso)
        Me.GroupControl2.Controls.Add(Me.naciniso)
        Me.GroupControl2.Controls.Add(Me.combotipodoc)
        Me.GroupControl2.Controls.Add(Me.btcp)
        Me.GroupControl2.Controls.Add(Me.txtcp)
        Me.GroupControl2.Controls.Add(Me.Button2)
        Me.GroupControl2.Controls.Add(Me.Butpareja)
        Me.GroupControl2.Controls.Add(Me.Label20)
        Me.GroupControl2.Controls.Add(Me.Btrepre)
        Me.GroupControl2.Controls.Add(Me.Checkmenor)
        Me.GroupControl2.Controls.Add(Me.Label19)
        Me.GroupControl2.Controls.Add(Me.Label18)
        Me.GroupControl2.Controls.Add(Me.Checkaut)
        Me.GroupControl2.Controls.Add(Me.Label17)
        Me.GroupControl2.Controls.Add(Me.txtcif)
        Me.GroupControl2.Controls.Add(Me.Label16)
        Me.GroupControl2.Controls.Add(Me.Label15)
        Me.GroupControl2.Controls.Add(Me.Label14)
        Me.GroupControl2.Controls.Add(Me.txtemail)
        Me.GroupControl2.Controls.Add(Me.Label13)
        Me.GroupControl2.Controls.Add(Me.txtmovil)
        Me.GroupControl2.Controls.Add(Me.Label12)
        Me.GroupControl2.Controls.Add(Me.txtfijo)
        Me.GroupControl2.Controls.Add(Me.Label11)
        Me.GroupControl2.Controls.Add(Me.txtprovi)
        Me.GroupControl2.Controls.Add(Me.Label10)
        Me.GroupControl2.Controls.Add(Me.txtpobla)
        Me.GroupControl2.Controls.Add(Me.Label9)
        Me.GroupControl2.Controls.Add(Me.txtdomicilio)
        Me.GroupControl2.Controls.Add(Me.Label8)
        Me.GroupControl2.Controls.Add(Me.lblnombre)
        Me.GroupControl2.Controls.Add(Me.Label7)
        Me.GroupControl2.Controls.Add(Me.txtnombre1)
        Me.GroupControl2.Controls.Add(Me.txtape2)
        Me.GroupControl2.Controls.Add(Me.Txtape1)
        Me.GroupControl2.Controls.Add(Me.Label6)
        Me.GroupControl2.Location = New System.Drawing.Point(23, 104)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1009, 322)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Defendido"
        '
        'TXTPiso
        '
        Me.TXTPiso.Location = New System.Drawing.Point(333, 167)
        Me.TXTPiso.Name = "TXTPiso"
        Me.TXTPiso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TXTPiso.Size = New System.Drawing.Size(33, 20)
        Me.TXTPiso.TabIndex = 19
        '
        'TXTEscalera
        '
        Me.TXTEscalera.Location = New System.Drawing.Point(254, 167)
        Me.TXTEscalera.Name = "TXTEscalera"
        Me.TXTEscalera.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TXTEscalera.Size = New System.Drawing.Size(31, 20)
        Me.TXTEscalera.TabIndex = 18
        '
        'TXTPuerta
        '
        Me.TXTPuerta.Location = New System.Drawing.Point(434, 163)
        Me.TXTPuerta.MaxLength = 2
        Me.TXTPuerta.Name = "TXTPuerta"
        Me.TXTPuerta.Size = New System.Drawing.Size(29, 21)
        Me.TXTPuerta.TabIndex = 20
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(381, 168)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(39, 13)
        Me.Label36.TabIndex = 139
        Me.Label36.Text = "Puerta"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(302, 168)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 13)
        Me.Label35.TabIndex = 138
        Me.Label35.Text = "Piso"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(205, 169)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(47, 13)
        Me.Label34.TabIndex = 137
        Me.Label34.Text = "Escalera"
        '
        'TXTLetra
        '
        Me.TXTLetra.Location = New System.Drawing.Point(154, 165)
        Me.TXTLetra.MaxLength = 1
        Me.TXTLetra.Name = "TXTLetra"
        Me.TXTLetra.Size = New System.Drawing.Size(29, 21)
        Me.TXTLetra.TabIndex = 17
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(116, 168)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 13)
        Me.Label33.TabIndex = 136
        Me.Label33.Text = "Letra"
        '
        'TXTnumcalle
        '
        Me.TXTnumcalle.Location = New System.Drawing.Point(62, 166)
        Me.TXTnumcalle.MaxLength = 4
        Me.TXTnumcalle.Name = "TXTnumcalle"
        Me.TXTnumcalle.Size = New System.Drawing.Size(50, 21)
        Me.TXTnumcalle.TabIndex = 16
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 167)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 135
        Me.Label32.Text = "Nº Calle"
        '
        'RadioGroup4
        '
        Me.RadioGroup4.Location = New System.Drawing.Point(646, 276)
        Me.RadioGroup4.Name = "RadioGroup4"
        Me.RadioGroup4.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "Demandante"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "Demandado"), New DevExpress.XtraEditors.Controls.RadioGroupItem("3", "Denunciante"), New DevExpress.XtraEditors.Controls.RadioGroupItem("4", "Denunciado")})
        Me.RadioGroup4.Size = New System.Drawing.Size(338, 26)
        Me.RadioGroup4.TabIndex = 37
        '
        'RadioGroup3
        '
        Me.RadioGroup3.EditValue = "H"
        Me.RadioGroup3.Location = New System.Drawing.Point(449, 98)
        Me.RadioGroup3.Name = "RadioGroup3"
        Me.RadioGroup3.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("H", "Hombre"), New DevExpress.XtraEditors.Controls.RadioGroupItem("M", "Mujer")})
        Me.RadioGroup3.Size = New System.Drawing.Size(127, 26)
        Me.RadioGroup3.TabIndex = 12
        '
        'RadioGroup2
        '
        Me.RadioGroup2.EditValue = "P"
        Me.RadioGroup2.Location = New System.Drawing.Point(713, 215)
        Me.RadioGroup2.Name = "RadioGroup2"
        Me.RadioGroup2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("S", "SMS", False), New DevExpress.XtraEditors.Controls.RadioGroupItem("E", "Email"), New DevExpress.XtraEditors.Controls.RadioGroupItem("P", "Papel")})
        Me.RadioGroup2.Size = New System.Drawing.Size(194, 26)
        Me.RadioGroup2.TabIndex = 30
        '
        'LblPrestaciones
        '
        Me.LblPrestaciones.AutoSize = True
        Me.LblPrestaciones.Location = New System.Drawing.Point(463, 282)
        Me.LblPrestaciones.Name = "LblPrestaciones"
        Me.LblPrestaciones.Size = New System.Drawing.Size(68, 13)
        Me.LblPrestaciones.TabIndex = 36
        Me.LblPrestaciones.Text = "Prestaciones"
        '
        'ComboPrestaciones
        '
        Me.ComboPrestaciones.BackColor = System.Drawing.Color.Transparent
        Me.ComboPrestaciones.DataSource = Me.FprestacionesBindingSource
        Me.ComboPrestaciones.DisplayMember = "NOMBRE"
        Me.ComboPrestaciones.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboPrestaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPrestaciones.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ComboPrestaciones.ForeColor = System.Drawing.Color.Black
        Me.ComboPrestaciones.FormattingEnabled = True
        Me.ComboPrestaciones.ItemColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ComboPrestaciones.ItemHeight = 25
        Me.ComboPrestaciones.Location = New System.Drawing.Point(141, 278)
        Me.ComboPrestaciones.Name = "ComboPrestaciones"
        Me.ComboPrestaciones.Size = New System.Drawing.Size(316, 31)
        Me.ComboPrestaciones.StartIndex = 0
        Me.ComboPrestaciones.TabIndex = 35
        Me.ComboPrestaciones.ValueMember = "CODIGO"
        '
        'FprestacionesBindingSource
        '
        Me.FprestacionesBindingSource.DataMember = "Fprestaciones"
        Me.FprestacionesBindingSource.DataSource = Me.DataLocal
        '
        'DataLocal
        '
        Me.DataLocal.DataSetName = "DataLocal"
        Me.DataLocal.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 282)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(125, 13)
        Me.Label38.TabIndex = 127
        Me.Label38.Text = "Prestaciones que Solicita"
        '
        'LblMunicipio
        '
        Me.LblMunicipio.AutoSize = True
        Me.LblMunicipio.Location = New System.Drawing.Point(564, 196)
        Me.LblMunicipio.Name = "LblMunicipio"
        Me.LblMunicipio.Size = New System.Drawing.Size(68, 13)
        Me.LblMunicipio.TabIndex = 26
        Me.LblMunicipio.Text = "Municipo INE"
        '
        'LblCodigoINE
        '
        Me.LblCodigoINE.AutoSize = True
        Me.LblCodigoINE.Location = New System.Drawing.Point(487, 196)
        Me.LblCodigoINE.Name = "LblCodigoINE"
        Me.LblCodigoINE.Size = New System.Drawing.Size(69, 13)
        Me.LblCodigoINE.TabIndex = 25
        Me.LblCodigoINE.Text = "Provincia Ine"
        '
        'TXTOtros
        '
        Me.TXTOtros.Location = New System.Drawing.Point(567, 164)
        Me.TXTOtros.MaxLength = 30
        Me.TXTOtros.Name = "TXTOtros"
        Me.TXTOtros.Size = New System.Drawing.Size(223, 21)
        Me.TXTOtros.TabIndex = 21
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(512, 167)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(34, 13)
        Me.Label37.TabIndex = 123
        Me.Label37.Text = "Otros"
        '
        'LblTipoVia
        '
        Me.LblTipoVia.AutoSize = True
        Me.LblTipoVia.Location = New System.Drawing.Point(244, 138)
        Me.LblTipoVia.Name = "LblTipoVia"
        Me.LblTipoVia.Size = New System.Drawing.Size(59, 13)
        Me.LblTipoVia.TabIndex = 112
        Me.LblTipoVia.Text = "Tipo de Via"
        '
        'ComboTipovia
        '
        Me.ComboTipovia.BackColor = System.Drawing.Color.Transparent
        Me.ComboTipovia.DataSource = Me.FTipoViaBindingSource
        Me.ComboTipovia.DisplayMember = "NOMBRE"
        Me.ComboTipovia.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboTipovia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTipovia.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ComboTipovia.ForeColor = System.Drawing.Color.Black
        Me.ComboTipovia.FormattingEnabled = True
        Me.ComboTipovia.ItemColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ComboTipovia.ItemHeight = 25
        Me.ComboTipovia.Location = New System.Drawing.Point(73, 127)
        Me.ComboTipovia.Name = "ComboTipovia"
        Me.ComboTipovia.Size = New System.Drawing.Size(165, 31)
        Me.ComboTipovia.StartIndex = 0
        Me.ComboTipovia.TabIndex = 14
        Me.ComboTipovia.ValueMember = "Abreviatura"
        '
        'FTipoViaBindingSource
        '
        Me.FTipoViaBindingSource.DataMember = "FTipoVia"
        Me.FTipoViaBindingSource.DataSource = Me.DataLocal
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 138)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 13)
        Me.Label31.TabIndex = 110
        Me.Label31.Text = "Tipo Via"
        '
        'violencia
        '
        Me.violencia.AutoSize = True
        Me.violencia.Location = New System.Drawing.Point(901, 41)
        Me.violencia.Name = "violencia"
        Me.violencia.Size = New System.Drawing.Size(67, 17)
        Me.violencia.TabIndex = 8
        Me.violencia.Text = "Violencia"
        Me.violencia.UseVisualStyleBackColor = True
        '
        'tipod
        '
        Me.tipod.AutoSize = True
        Me.tipod.BackColor = System.Drawing.SystemColors.Control
        Me.tipod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipod.Location = New System.Drawing.Point(171, 91)
        Me.tipod.Name = "tipod"
        Me.tipod.Size = New System.Drawing.Size(0, 17)
        Me.tipod.TabIndex = 109
        Me.tipod.Visible = False
        '
        'REgEco
        '
        Me.REgEco.DataSource = Me.FREGIMENECOBindingSource
        Me.REgEco.DisplayMember = "TEXTO"
        Me.REgEco.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REgEco.FormattingEnabled = True
        Me.REgEco.Location = New System.Drawing.Point(584, 248)
        Me.REgEco.Name = "REgEco"
        Me.REgEco.Size = New System.Drawing.Size(205, 24)
        Me.REgEco.TabIndex = 34
        Me.REgEco.ValueMember = "CODIGO"
        '
        'FREGIMENECOBindingSource
        '
        Me.FREGIMENECOBindingSource.DataMember = "FREGIMENECO"
        Me.FREGIMENECOBindingSource.DataSource = Me.DataLocal
        '
        'EstCivil
        '
        Me.EstCivil.DataSource = Me.FECIVILBindingSource
        Me.EstCivil.DisplayMember = "TEXTO"
        Me.EstCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstCivil.FormattingEnabled = True
        Me.EstCivil.Location = New System.Drawing.Point(305, 250)
        Me.EstCivil.Name = "EstCivil"
        Me.EstCivil.Size = New System.Drawing.Size(164, 24)
        Me.EstCivil.TabIndex = 32
        Me.EstCivil.ValueMember = "CODIGO"
        '
        'FECIVILBindingSource
        '
        Me.FECIVILBindingSource.DataMember = "FECIVIL"
        Me.FECIVILBindingSource.DataSource = Me.DataLocal
        '
        'niso
        '
        Me.niso.AutoSize = True
        Me.niso.BackColor = System.Drawing.SystemColors.Control
        Me.niso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.niso.Location = New System.Drawing.Point(836, 308)
        Me.niso.Name = "niso"
        Me.niso.Size = New System.Drawing.Size(0, 17)
        Me.niso.TabIndex = 108
        '
        'naciniso
        '
        Me.naciniso.DataSource = Me.FPAISISOBindingSource1
        Me.naciniso.DisplayMember = "NombrePais"
        Me.naciniso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.naciniso.FormattingEnabled = True
        Me.naciniso.Location = New System.Drawing.Point(680, 98)
        Me.naciniso.Name = "naciniso"
        Me.naciniso.Size = New System.Drawing.Size(194, 24)
        Me.naciniso.TabIndex = 13
        Me.naciniso.ValueMember = "Codigo"
        '
        'FPAISISOBindingSource1
        '
        Me.FPAISISOBindingSource1.DataMember = "FPAIS_ISO"
        Me.FPAISISOBindingSource1.DataSource = Me.DelegacionesDataSet
        '
        'DelegacionesDataSet
        '
        Me.DelegacionesDataSet.DataSetName = "DelegacionesDataSet"
        Me.DelegacionesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'combotipodoc
        '
        Me.combotipodoc.DataSource = Me.TDNIBindingSource
        Me.combotipodoc.DisplayMember = "TEXTO"
        Me.combotipodoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combotipodoc.FormattingEnabled = True
        Me.combotipodoc.ItemHeight = 16
        Me.combotipodoc.Location = New System.Drawing.Point(73, 99)
        Me.combotipodoc.Name = "combotipodoc"
        Me.combotipodoc.Size = New System.Drawing.Size(107, 24)
        Me.combotipodoc.TabIndex = 10
        Me.combotipodoc.ValueMember = "CODIGO"
        '
        'TDNIBindingSource
        '
        Me.TDNIBindingSource.DataMember = "TDNI"
        Me.TDNIBindingSource.DataSource = Me.DataLocal
        '
        'btcp
        '
        Me.btcp.Location = New System.Drawing.Point(124, 193)
        Me.btcp.Margin = New System.Windows.Forms.Padding(2)
        Me.btcp.Name = "btcp"
        Me.btcp.Size = New System.Drawing.Size(26, 19)
        Me.btcp.TabIndex = 24
        Me.btcp.Text = "..."
        Me.btcp.UseVisualStyleBackColor = True
        '
        'txtcp
        '
        Me.txtcp.Location = New System.Drawing.Point(73, 193)
        Me.txtcp.Margin = New System.Windows.Forms.Padding(2)
        Me.txtcp.MaxLength = 5
        Me.txtcp.Name = "txtcp"
        Me.txtcp.Size = New System.Drawing.Size(48, 21)
        Me.txtcp.TabIndex = 22
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Orange
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(909, 249)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 23)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "Familiares"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Butpareja
        '
        Me.Butpareja.BackColor = System.Drawing.Color.Peru
        Me.Butpareja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Butpareja.ForeColor = System.Drawing.Color.Black
        Me.Butpareja.Location = New System.Drawing.Point(825, 250)
        Me.Butpareja.Name = "Butpareja"
        Me.Butpareja.Size = New System.Drawing.Size(78, 23)
        Me.Butpareja.TabIndex = 27
        Me.Butpareja.Text = "Pareja"
        Me.Butpareja.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(477, 254)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Regimen Economico"
        '
        'Btrepre
        '
        Me.Btrepre.BackColor = System.Drawing.Color.SandyBrown
        Me.Btrepre.Enabled = False
        Me.Btrepre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btrepre.ForeColor = System.Drawing.Color.Black
        Me.Btrepre.Location = New System.Drawing.Point(98, 249)
        Me.Btrepre.Name = "Btrepre"
        Me.Btrepre.Size = New System.Drawing.Size(122, 23)
        Me.Btrepre.TabIndex = 24
        Me.Btrepre.Text = "Representante Legal"
        Me.Btrepre.UseVisualStyleBackColor = False
        '
        'Checkmenor
        '
        Me.Checkmenor.AutoSize = True
        Me.Checkmenor.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Checkmenor.Location = New System.Drawing.Point(13, 253)
        Me.Checkmenor.Name = "Checkmenor"
        Me.Checkmenor.Size = New System.Drawing.Size(56, 17)
        Me.Checkmenor.TabIndex = 31
        Me.Checkmenor.Text = "Menor"
        Me.Checkmenor.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(227, 254)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 101
        Me.Label19.Text = "Estado Civil"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(608, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 13)
        Me.Label18.TabIndex = 100
        Me.Label18.Text = "Nacionalidad"
        '
        'Checkaut
        '
        Me.Checkaut.AutoSize = True
        Me.Checkaut.Location = New System.Drawing.Point(901, 69)
        Me.Checkaut.Name = "Checkaut"
        Me.Checkaut.Size = New System.Drawing.Size(85, 17)
        Me.Checkaut.TabIndex = 9
        Me.Checkaut.Text = "Autorización"
        Me.Checkaut.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(418, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 99
        Me.Label17.Text = "Sexo"
        '
        'txtcif
        '
        Me.txtcif.Location = New System.Drawing.Point(256, 101)
        Me.txtcif.MaxLength = 9
        Me.txtcif.Name = "txtcif"
        Me.txtcif.Size = New System.Drawing.Size(133, 21)
        Me.txtcif.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(199, 103)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 98
        Me.Label16.Text = "CIF/NIF..."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 103)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 97
        Me.Label15.Text = "TipoDoc"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(677, 223)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 96
        Me.Label14.Text = "Envio"
        '
        'txtemail
        '
        Me.txtemail.Location = New System.Drawing.Point(478, 221)
        Me.txtemail.MaxLength = 70
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(188, 21)
        Me.txtemail.TabIndex = 29
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(440, 224)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 93
        Me.Label13.Text = "Email"
        '
        'txtmovil
        '
        Me.txtmovil.Location = New System.Drawing.Point(312, 220)
        Me.txtmovil.MaxLength = 20
        Me.txtmovil.Name = "txtmovil"
        Me.txtmovil.Size = New System.Drawing.Size(123, 21)
        Me.txtmovil.TabIndex = 28
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(227, 223)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 13)
        Me.Label12.TabIndex = 90
        Me.Label12.Text = "Telefono Movil"
        '
        'txtfijo
        '
        Me.txtfijo.Location = New System.Drawing.Point(95, 220)
        Me.txtfijo.MaxLength = 20
        Me.txtfijo.Name = "txtfijo"
        Me.txtfijo.Size = New System.Drawing.Size(123, 21)
        Me.txtfijo.TabIndex = 27
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 223)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 85
        Me.Label11.Text = "Telefono Fijo"
        '
        'txtprovi
        '
        Me.txtprovi.Location = New System.Drawing.Point(354, 193)
        Me.txtprovi.Name = "txtprovi"
        Me.txtprovi.ReadOnly = True
        Me.txtprovi.Size = New System.Drawing.Size(112, 21)
        Me.txtprovi.TabIndex = 26
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(315, 196)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Prov."
        '
        'txtpobla
        '
        Me.txtpobla.Location = New System.Drawing.Point(157, 193)
        Me.txtpobla.Name = "txtpobla"
        Me.txtpobla.ReadOnly = True
        Me.txtpobla.Size = New System.Drawing.Size(138, 21)
        Me.txtpobla.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "Poblacion"
        '
        'txtdomicilio
        '
        Me.txtdomicilio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdomicilio.Location = New System.Drawing.Point(554, 135)
        Me.txtdomicilio.MaxLength = 70
        Me.txtdomicilio.Name = "txtdomicilio"
        Me.txtdomicilio.Size = New System.Drawing.Size(433, 21)
        Me.txtdomicilio.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(491, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "Domicilio"
        '
        'lblnombre
        '
        Me.lblnombre.AutoSize = True
        Me.lblnombre.Location = New System.Drawing.Point(116, 73)
        Me.lblnombre.Name = "lblnombre"
        Me.lblnombre.Size = New System.Drawing.Size(22, 13)
        Me.lblnombre.TabIndex = 71
        Me.lblnombre.Text = "     "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(584, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Nombre"
        '
        'txtnombre1
        '
        Me.txtnombre1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnombre1.Location = New System.Drawing.Point(645, 39)
        Me.txtnombre1.MaxLength = 75
        Me.txtnombre1.Name = "txtnombre1"
        Me.txtnombre1.Size = New System.Drawing.Size(221, 21)
        Me.txtnombre1.TabIndex = 7
        '
        'txtape2
        '
        Me.txtape2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtape2.Location = New System.Drawing.Point(353, 38)
        Me.txtape2.MaxLength = 75
        Me.txtape2.Name = "txtape2"
        Me.txtape2.Size = New System.Drawing.Size(222, 21)
        Me.txtape2.TabIndex = 6
        '
        'Txtape1
        '
        Me.Txtape1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtape1.Location = New System.Drawing.Point(116, 38)
        Me.Txtape1.MaxLength = 75
        Me.Txtape1.Name = "Txtape1"
        Me.Txtape1.Size = New System.Drawing.Size(217, 21)
        Me.Txtape1.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Defendido Apellidos"
        '
        'FPAISISOBindingSource
        '
        Me.FPAISISOBindingSource.DataMember = "FPAIS_ISO"
        Me.FPAISISOBindingSource.DataSource = Me.DataLocal
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.BorderColor = System.Drawing.Color.Navy
        Me.GroupControl3.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl3.Controls.Add(Me.FechaG)
        Me.GroupControl3.Controls.Add(Me.Label22)
        Me.GroupControl3.Controls.Add(Me.materiac)
        Me.GroupControl3.Controls.Add(Me.Letrado)
        Me.GroupControl3.Controls.Add(Me.Buttonjuzga)
        Me.GroupControl3.Controls.Add(Me.Tribunal)
        Me.GroupControl3.Controls.Add(Me.txtautos)
        Me.GroupControl3.Controls.Add(Me.txtnig)
        Me.GroupControl3.Controls.Add(Me.Label30)
        Me.GroupControl3.Controls.Add(Me.Label29)
        Me.GroupControl3.Controls.Add(Me.TextNumproced)
        Me.GroupControl3.Controls.Add(Me.Label28)
        Me.GroupControl3.Controls.Add(Me.Label24)
        Me.GroupControl3.Controls.Add(Me.TextProced)
        Me.GroupControl3.Controls.Add(Me.TextFechaejec)
        Me.GroupControl3.Controls.Add(Me.Ejec)
        Me.GroupControl3.Controls.Add(Me.Label27)
        Me.GroupControl3.Controls.Add(Me.Label26)
        Me.GroupControl3.Controls.Add(Me.Textletrado)
        Me.GroupControl3.Controls.Add(Me.Label25)
        Me.GroupControl3.Controls.Add(Me.Label23)
        Me.GroupControl3.Controls.Add(Me.TextSitu)
        Me.GroupControl3.Controls.Add(Me.Texttribu)
        Me.GroupControl3.Controls.Add(Me.Label1)
        Me.GroupControl3.Location = New System.Drawing.Point(23, 432)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(1009, 127)
        Me.GroupControl3.TabIndex = 24
        Me.GroupControl3.Text = "Datos Procedimiento"
        '
        'FechaG
        '
        Me.FechaG.Enabled = False
        Me.FechaG.Location = New System.Drawing.Point(901, 67)
        Me.FechaG.Name = "FechaG"
        Me.FechaG.Size = New System.Drawing.Size(104, 21)
        Me.FechaG.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(820, 71)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(76, 13)
        Me.Label22.TabIndex = 82
        Me.Label22.Text = "Fecha Guardia"
        '
        'materiac
        '
        Me.materiac.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.materiac.FormattingEnabled = True
        Me.materiac.Location = New System.Drawing.Point(736, 33)
        Me.materiac.Name = "materiac"
        Me.materiac.Size = New System.Drawing.Size(100, 24)
        Me.materiac.TabIndex = 3
        '
        'Letrado
        '
        Me.Letrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Letrado.Location = New System.Drawing.Point(62, 64)
        Me.Letrado.Name = "Letrado"
        Me.Letrado.Size = New System.Drawing.Size(48, 23)
        Me.Letrado.TabIndex = 5
        '
        'Buttonjuzga
        '
        Me.Buttonjuzga.Location = New System.Drawing.Point(119, 35)
        Me.Buttonjuzga.Margin = New System.Windows.Forms.Padding(2)
        Me.Buttonjuzga.Name = "Buttonjuzga"
        Me.Buttonjuzga.Size = New System.Drawing.Size(26, 19)
        Me.Buttonjuzga.TabIndex = 65
        Me.Buttonjuzga.Text = "..."
        Me.Buttonjuzga.UseVisualStyleBackColor = True
        '
        'Tribunal
        '
        Me.Tribunal.Location = New System.Drawing.Point(62, 35)
        Me.Tribunal.Margin = New System.Windows.Forms.Padding(2)
        Me.Tribunal.Name = "Tribunal"
        Me.Tribunal.Size = New System.Drawing.Size(48, 21)
        Me.Tribunal.TabIndex = 0
        '
        'txtautos
        '
        Me.txtautos.HidePromptOnLeave = True
        Me.txtautos.Location = New System.Drawing.Point(901, 35)
        Me.txtautos.Margin = New System.Windows.Forms.Padding(2)
        Me.txtautos.Mask = "00000.00/0000"
        Me.txtautos.Name = "txtautos"
        Me.txtautos.Size = New System.Drawing.Size(104, 21)
        Me.txtautos.TabIndex = 4
        Me.txtautos.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txtnig
        '
        Me.txtnig.Location = New System.Drawing.Point(669, 68)
        Me.txtnig.Margin = New System.Windows.Forms.Padding(2)
        Me.txtnig.Mask = "00000-00-A-0000-0000000"
        Me.txtnig.Name = "txtnig"
        Me.txtnig.Size = New System.Drawing.Size(142, 21)
        Me.txtnig.TabIndex = 8
        Me.txtnig.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(634, 70)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 13)
        Me.Label30.TabIndex = 81
        Me.Label30.Text = "N.I.G"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(843, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(50, 13)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Nº Autos"
        '
        'TextNumproced
        '
        Me.TextNumproced.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextNumproced.Location = New System.Drawing.Point(516, 68)
        Me.TextNumproced.MaxLength = 15
        Me.TextNumproced.Name = "TextNumproced"
        Me.TextNumproced.Size = New System.Drawing.Size(113, 21)
        Me.TextNumproced.TabIndex = 7
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(460, 71)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(55, 13)
        Me.Label28.TabIndex = 79
        Me.Label28.Text = "Tipo Proc."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(624, 98)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 13)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "Fecha Ejecución"
        '
        'TextProced
        '
        Me.TextProced.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextProced.Location = New System.Drawing.Point(150, 96)
        Me.TextProced.MaxLength = 100
        Me.TextProced.Name = "TextProced"
        Me.TextProced.Size = New System.Drawing.Size(307, 21)
        Me.TextProced.TabIndex = 10
        '
        'TextFechaejec
        '
        Me.TextFechaejec.Enabled = False
        Me.TextFechaejec.Location = New System.Drawing.Point(716, 96)
        Me.TextFechaejec.Name = "TextFechaejec"
        Me.TextFechaejec.Size = New System.Drawing.Size(133, 21)
        Me.TextFechaejec.TabIndex = 13
        '
        'Ejec
        '
        Me.Ejec.AutoSize = True
        Me.Ejec.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Ejec.Location = New System.Drawing.Point(480, 97)
        Me.Ejec.Name = "Ejec"
        Me.Ejec.Size = New System.Drawing.Size(136, 17)
        Me.Ejec.TabIndex = 11
        Me.Ejec.Text = "Ejecución de Sentencia"
        Me.Ejec.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(9, 98)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(129, 13)
        Me.Label27.TabIndex = 78
        Me.Label27.Text = "Procedimiento/Pretensión"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(685, 38)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(43, 13)
        Me.Label26.TabIndex = 77
        Me.Label26.Text = "Materia"
        '
        'Textletrado
        '
        Me.Textletrado.Location = New System.Drawing.Point(119, 67)
        Me.Textletrado.Name = "Textletrado"
        Me.Textletrado.ReadOnly = True
        Me.Textletrado.Size = New System.Drawing.Size(338, 21)
        Me.Textletrado.TabIndex = 6
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 71)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 75
        Me.Label25.Text = "Letrado"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(387, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 13)
        Me.Label23.TabIndex = 74
        Me.Label23.Text = "Situación"
        '
        'TextSitu
        '
        Me.TextSitu.Location = New System.Drawing.Point(449, 35)
        Me.TextSitu.Name = "TextSitu"
        Me.TextSitu.ReadOnly = True
        Me.TextSitu.Size = New System.Drawing.Size(230, 21)
        Me.TextSitu.TabIndex = 2
        '
        'Texttribu
        '
        Me.Texttribu.Location = New System.Drawing.Point(151, 35)
        Me.Texttribu.Name = "Texttribu"
        Me.Texttribu.ReadOnly = True
        Me.Texttribu.Size = New System.Drawing.Size(230, 21)
        Me.Texttribu.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Tribunal"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(24, 562)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(257, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Observaciones INTERNAS (NO SALEN EN EL PDF)"
        '
        'TextObserva
        '
        Me.TextObserva.Location = New System.Drawing.Point(23, 578)
        Me.TextObserva.Multiline = True
        Me.TextObserva.Name = "TextObserva"
        Me.TextObserva.Size = New System.Drawing.Size(469, 36)
        Me.TextObserva.TabIndex = 6
        '
        'BtnDni2
        '
        Me.BtnDni2.BackColor = System.Drawing.Color.CornflowerBlue
        Me.BtnDni2.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.BtnDni2.FlatAppearance.BorderSize = 0
        Me.BtnDni2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDni2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDni2.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnDni2.Location = New System.Drawing.Point(463, 623)
        Me.BtnDni2.MainColor = System.Drawing.Color.CornflowerBlue
        Me.BtnDni2.Name = "BtnDni2"
        Me.BtnDni2.Size = New System.Drawing.Size(120, 35)
        Me.BtnDni2.TabIndex = 11
        Me.BtnDni2.Text = "DNI2"
        Me.BtnDni2.UseVisualStyleBackColor = False
        '
        'BtnSolicitud
        '
        Me.BtnSolicitud.BackColor = System.Drawing.Color.RoyalBlue
        Me.BtnSolicitud.FlatAppearance.BorderColor = System.Drawing.Color.RoyalBlue
        Me.BtnSolicitud.FlatAppearance.BorderSize = 0
        Me.BtnSolicitud.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSolicitud.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSolicitud.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnSolicitud.Location = New System.Drawing.Point(612, 623)
        Me.BtnSolicitud.MainColor = System.Drawing.Color.RoyalBlue
        Me.BtnSolicitud.Name = "BtnSolicitud"
        Me.BtnSolicitud.Size = New System.Drawing.Size(120, 35)
        Me.BtnSolicitud.TabIndex = 12
        Me.BtnSolicitud.Text = "Solicitud"
        Me.BtnSolicitud.UseVisualStyleBackColor = False
        '
        'BtnOtros
        '
        Me.BtnOtros.BackColor = System.Drawing.Color.Blue
        Me.BtnOtros.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnOtros.FlatAppearance.BorderSize = 0
        Me.BtnOtros.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOtros.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOtros.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnOtros.Location = New System.Drawing.Point(759, 623)
        Me.BtnOtros.MainColor = System.Drawing.Color.Blue
        Me.BtnOtros.Name = "BtnOtros"
        Me.BtnOtros.Size = New System.Drawing.Size(120, 35)
        Me.BtnOtros.TabIndex = 13
        Me.BtnOtros.Text = "Otros Doc."
        Me.BtnOtros.UseVisualStyleBackColor = False
        '
        'BtnSetencia
        '
        Me.BtnSetencia.BackColor = System.Drawing.Color.DarkBlue
        Me.BtnSetencia.FlatAppearance.BorderColor = System.Drawing.Color.DarkBlue
        Me.BtnSetencia.FlatAppearance.BorderSize = 0
        Me.BtnSetencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSetencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetencia.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnSetencia.Location = New System.Drawing.Point(912, 623)
        Me.BtnSetencia.MainColor = System.Drawing.Color.DarkBlue
        Me.BtnSetencia.Name = "BtnSetencia"
        Me.BtnSetencia.Size = New System.Drawing.Size(120, 35)
        Me.BtnSetencia.TabIndex = 14
        Me.BtnSetencia.Text = "Sentencia"
        Me.BtnSetencia.UseVisualStyleBackColor = False
        '
        'BtnDNI1
        '
        Me.BtnDNI1.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnDNI1.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnDNI1.FlatAppearance.BorderSize = 0
        Me.BtnDNI1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDNI1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDNI1.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnDNI1.Location = New System.Drawing.Point(316, 623)
        Me.BtnDNI1.MainColor = System.Drawing.Color.SteelBlue
        Me.BtnDNI1.Name = "BtnDNI1"
        Me.BtnDNI1.Size = New System.Drawing.Size(120, 35)
        Me.BtnDNI1.TabIndex = 10
        Me.BtnDNI1.Text = "DNI 1"
        Me.BtnDNI1.UseVisualStyleBackColor = False
        '
        'BtnNuevoReg
        '
        Me.BtnNuevoReg.BackColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.FlatAppearance.BorderColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.FlatAppearance.BorderSize = 0
        Me.BtnNuevoReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNuevoReg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevoReg.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnNuevoReg.Location = New System.Drawing.Point(169, 623)
        Me.BtnNuevoReg.MainColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.Name = "BtnNuevoReg"
        Me.BtnNuevoReg.Size = New System.Drawing.Size(120, 35)
        Me.BtnNuevoReg.TabIndex = 9
        Me.BtnNuevoReg.Text = "Nuevo Registro"
        Me.BtnNuevoReg.UseVisualStyleBackColor = False
        '
        'BtnPetNIE
        '
        Me.BtnPetNIE.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.BtnPetNIE.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.BtnPetNIE.FlatAppearance.BorderSize = 0
        Me.BtnPetNIE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPetNIE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPetNIE.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnPetNIE.Location = New System.Drawing.Point(23, 623)
        Me.BtnPetNIE.MainColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.BtnPetNIE.Name = "BtnPetNIE"
        Me.BtnPetNIE.Size = New System.Drawing.Size(120, 35)
        Me.BtnPetNIE.TabIndex = 8
        Me.BtnPetNIE.Text = "Peticion de NIE"
        Me.BtnPetNIE.UseVisualStyleBackColor = False
        '
        'FPAIS_ISOTableAdapter
        '
        Me.FPAIS_ISOTableAdapter.ClearBeforeFill = True
        '
        'FECIVILTableAdapter
        '
        Me.FECIVILTableAdapter.ClearBeforeFill = True
        '
        'FREGIMENECOTableAdapter
        '
        Me.FREGIMENECOTableAdapter.ClearBeforeFill = True
        '
        'FprestacionesTableAdapter
        '
        Me.FprestacionesTableAdapter.ClearBeforeFill = True
        '
        'lbldniper
        '
        Me.lbldniper.AutoSize = True
        Me.lbldniper.Location = New System.Drawing.Point(923, 560)
        Me.lbldniper.Name = "lbldniper"
        Me.lbldniper.Size = New System.Drawing.Size(0, 13)
        Me.lbldniper.TabIndex = 50
        Me.lbldniper.Visible = False
        '
        'lbldeleg
        '
        Me.lbldeleg.Location = New System.Drawing.Point(966, 560)
        Me.lbldeleg.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldeleg.Name = "lbldeleg"
        Me.lbldeleg.Size = New System.Drawing.Size(0, 13)
        Me.lbldeleg.TabIndex = 49
        Me.lbldeleg.Visible = False
        '
        'TDNITableAdapter
        '
        Me.TDNITableAdapter.ClearBeforeFill = True
        '
        'FTipoViaTableAdapter
        '
        Me.FTipoViaTableAdapter.ClearBeforeFill = True
        '
        'FPAIS_ISOTableAdapter1
        '
        Me.FPAIS_ISOTableAdapter1.ClearBeforeFill = True
        '
        'TextObservaPDF
        '
        Me.TextObservaPDF.Location = New System.Drawing.Point(563, 576)
        Me.TextObservaPDF.Multiline = True
        Me.TextObservaPDF.Name = "TextObservaPDF"
        Me.TextObservaPDF.Size = New System.Drawing.Size(469, 36)
        Me.TextObservaPDF.TabIndex = 7
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(560, 560)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(203, 13)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "Observaciones  (SE IMPRIMEN EN PDF)"
        '
        'FormAsignaNIE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1060, 670)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TextObservaPDF)
        Me.Controls.Add(Me.lbldniper)
        Me.Controls.Add(Me.lbldeleg)
        Me.Controls.Add(Me.BtnNuevoReg)
        Me.Controls.Add(Me.BtnPetNIE)
        Me.Controls.Add(Me.BtnDni2)
        Me.Controls.Add(Me.BtnSolicitud)
        Me.Controls.Add(Me.BtnOtros)
        Me.Controls.Add(Me.BtnSetencia)
        Me.Controls.Add(Me.BtnDNI1)
        Me.Controls.Add(Me.TextObserva)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.KeyPreview = True
        Me.Name = "FormAsignaNIE"
        Me.Controls.SetChildIndex(Me.GroupControl1, 0)
        Me.Controls.SetChildIndex(Me.GroupControl2, 0)
        Me.Controls.SetChildIndex(Me.GroupControl3, 0)
        Me.Controls.SetChildIndex(Me.Label21, 0)
        Me.Controls.SetChildIndex(Me.TextObserva, 0)
        Me.Controls.SetChildIndex(Me.BtnDNI1, 0)
        Me.Controls.SetChildIndex(Me.BtnSetencia, 0)
        Me.Controls.SetChildIndex(Me.BtnOtros, 0)
        Me.Controls.SetChildIndex(Me.BtnSolicitud, 0)
        Me.Controls.SetChildIndex(Me.BtnDni2, 0)
        Me.Controls.SetChildIndex(Me.BtnPetNIE, 0)
        Me.Controls.SetChildIndex(Me.BtnNuevoReg, 0)
        Me.Controls.SetChildIndex(Me.lbldeleg, 0)
        Me.Controls.SetChildIndex(Me.lbldniper, 0)
        Me.Controls.SetChildIndex(Me.TextObservaPDF, 0)
        Me.Controls.SetChildIndex(Me.Label39, 0)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.TXTPiso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TXTEscalera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FprestacionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTipoViaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FREGIMENECOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FECIVILBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FPAISISOBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelegacionesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TDNIBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FPAISISOBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace

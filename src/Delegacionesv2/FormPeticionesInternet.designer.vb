Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPeticionesInternet
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPeticionesInternet))
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.Aplicar = New DevExpress.XtraEditors.SimpleButton()
        Me.denegado = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.fechaa = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.aprob = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CBpartido = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numeronie = New System.Windows.Forms.Label()
        Me.Numeroant = New System.Windows.Forms.Label()
        Me.txtfecha = New System.Windows.Forms.TextBox()
        Me.txtRegistro = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.EstCivil = New System.Windows.Forms.ComboBox()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtTutor = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblMunicipio = New System.Windows.Forms.Label()
        Me.LblCodigoINE = New System.Windows.Forms.Label()
        Me.TXTOtros = New System.Windows.Forms.TextBox()
        Me.sexo = New DevExpress.XtraEditors.RadioGroup()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TXTPuerta = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TXTPiso = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TXTEscalera = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TXTLetra = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TXTnumcalle = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LblTipoVia = New System.Windows.Forms.Label()
        Me.ComboTipovia = New CTSkinet.CTSkinetCombo()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.violencia = New System.Windows.Forms.CheckBox()
        Me.tipod = New System.Windows.Forms.Label()
        Me.REgEco = New System.Windows.Forms.ComboBox()
        Me.niso = New System.Windows.Forms.Label()
        Me.naciniso = New System.Windows.Forms.ComboBox()
        Me.combotipodoc = New System.Windows.Forms.ComboBox()
        Me.btcp = New System.Windows.Forms.Button()
        Me.txtcp = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Checkmenor = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Checkaut = New System.Windows.Forms.CheckBox()
        Me.txtcif = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtprovi = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtpobla = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtdomicilio = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtnombre1 = New System.Windows.Forms.TextBox()
        Me.txtape2 = New System.Windows.Forms.TextBox()
        Me.Txtape1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.lbldniper = New System.Windows.Forms.Label()
        Me.dnipersonal = New System.Windows.Forms.Label()
        Me.Letrado = New System.Windows.Forms.TextBox()
        Me.Buttonjuzga = New System.Windows.Forms.Button()
        Me.Tribunal = New System.Windows.Forms.TextBox()
        Me.txtautos = New System.Windows.Forms.MaskedTextBox()
        Me.txtnig = New System.Windows.Forms.MaskedTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Txtletrado = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Texttribu = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Aprobar = New DevExpress.XtraEditors.SimpleButton()
        Me.Denegar = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lbldeleg = New DevExpress.XtraEditors.LabelControl()
        Me.DateTimehasta = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DateTimedesde = New System.Windows.Forms.DateTimePicker()
        Me.PdfCommandBar4 = New DevExpress.XtraPdfViewer.Bars.PdfCommandBar()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BtnCerrarForm = New System.Windows.Forms.PictureBox()
        Me.Visor1 = New Delegacionesv2.Visor()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.sexo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.BtnCerrarForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.BorderColor = System.Drawing.Color.Navy
        Me.GroupControl2.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.Aplicar)
        Me.GroupControl2.Controls.Add(Me.denegado)
        Me.GroupControl2.Controls.Add(Me.Label13)
        Me.GroupControl2.Controls.Add(Me.fechaa)
        Me.GroupControl2.Controls.Add(Me.Label11)
        Me.GroupControl2.Controls.Add(Me.aprob)
        Me.GroupControl2.Controls.Add(Me.Label12)
        Me.GroupControl2.Controls.Add(Me.Label2)
        Me.GroupControl2.Controls.Add(Me.CBpartido)
        Me.GroupControl2.Controls.Add(Me.Label5)
        Me.GroupControl2.Controls.Add(Me.numeronie)
        Me.GroupControl2.Controls.Add(Me.Numeroant)
        Me.GroupControl2.Controls.Add(Me.txtfecha)
        Me.GroupControl2.Controls.Add(Me.txtRegistro)
        Me.GroupControl2.Controls.Add(Me.Label3)
        Me.GroupControl2.Controls.Add(Me.Label19)
        Me.GroupControl2.Controls.Add(Me.EstCivil)
        Me.GroupControl2.Location = New System.Drawing.Point(22, 495)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(1312, 71)
        Me.GroupControl2.TabIndex = 27
        Me.GroupControl2.Text = "Asignación de NIE - Registro"
        '
        'Aplicar
        '
        Me.Aplicar.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Warning
        Me.Aplicar.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Aplicar.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Aplicar.Appearance.Options.UseBackColor = True
        Me.Aplicar.Appearance.Options.UseFont = True
        Me.Aplicar.Appearance.Options.UseForeColor = True
        Me.Aplicar.Location = New System.Drawing.Point(1130, 42)
        Me.Aplicar.Name = "Aplicar"
        Me.Aplicar.Size = New System.Drawing.Size(125, 23)
        Me.Aplicar.TabIndex = 107
        Me.Aplicar.Text = "Aplicar Cambios"
        '
        'denegado
        '
        Me.denegado.BackColor = System.Drawing.SystemColors.ControlLight
        Me.denegado.Location = New System.Drawing.Point(123, 42)
        Me.denegado.Name = "denegado"
        Me.denegado.ReadOnly = True
        Me.denegado.Size = New System.Drawing.Size(492, 21)
        Me.denegado.TabIndex = 105
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 18)
        Me.Label13.TabIndex = 137
        Me.Label13.Text = "Motivo Denegación"
        Me.Label13.UseCompatibleTextRendering = True
        '
        'fechaa
        '
        Me.fechaa.BackColor = System.Drawing.SystemColors.ControlLight
        Me.fechaa.Location = New System.Drawing.Point(867, 16)
        Me.fechaa.Name = "fechaa"
        Me.fechaa.ReadOnly = True
        Me.fechaa.Size = New System.Drawing.Size(122, 21)
        Me.fechaa.TabIndex = 133
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(737, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 13)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Fecha Aprueba/Deniega"
        '
        'aprob
        '
        Me.aprob.BackColor = System.Drawing.SystemColors.ControlLight
        Me.aprob.Location = New System.Drawing.Point(686, 16)
        Me.aprob.Name = "aprob"
        Me.aprob.ReadOnly = True
        Me.aprob.Size = New System.Drawing.Size(39, 21)
        Me.aprob.TabIndex = 136
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(580, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(107, 13)
        Me.Label12.TabIndex = 134
        Me.Label12.Text = "Aprobado/Denegado"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 19)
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
        Me.CBpartido.Location = New System.Drawing.Point(443, 14)
        Me.CBpartido.Name = "CBpartido"
        Me.CBpartido.Size = New System.Drawing.Size(133, 24)
        Me.CBpartido.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(362, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Partido Judicial"
        '
        'numeronie
        '
        Me.numeronie.AutoSize = True
        Me.numeronie.Location = New System.Drawing.Point(580, 19)
        Me.numeronie.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.numeronie.Name = "numeronie"
        Me.numeronie.Size = New System.Drawing.Size(13, 13)
        Me.numeronie.TabIndex = 20
        Me.numeronie.Text = "0"
        Me.numeronie.Visible = False
        '
        'Numeroant
        '
        Me.Numeroant.AutoSize = True
        Me.Numeroant.Location = New System.Drawing.Point(556, 5)
        Me.Numeroant.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Numeroant.Name = "Numeroant"
        Me.Numeroant.Size = New System.Drawing.Size(13, 13)
        Me.Numeroant.TabIndex = 19
        Me.Numeroant.Text = "0"
        Me.Numeroant.Visible = False
        '
        'txtfecha
        '
        Me.txtfecha.Location = New System.Drawing.Point(71, 11)
        Me.txtfecha.Name = "txtfecha"
        Me.txtfecha.ReadOnly = True
        Me.txtfecha.Size = New System.Drawing.Size(74, 21)
        Me.txtfecha.TabIndex = 14
        '
        'txtRegistro
        '
        Me.txtRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegistro.Location = New System.Drawing.Point(219, 14)
        Me.txtRegistro.Name = "txtRegistro"
        Me.txtRegistro.ReadOnly = True
        Me.txtRegistro.Size = New System.Drawing.Size(138, 23)
        Me.txtRegistro.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(133, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Registro (NIE)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1022, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 101
        Me.Label19.Text = "Estado Civil"
        '
        'EstCivil
        '
        Me.EstCivil.DisplayMember = "TEXTO"
        Me.EstCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstCivil.FormattingEnabled = True
        Me.EstCivil.Location = New System.Drawing.Point(1091, 14)
        Me.EstCivil.Name = "EstCivil"
        Me.EstCivil.Size = New System.Drawing.Size(164, 24)
        Me.EstCivil.TabIndex = 87
        Me.EstCivil.ValueMember = "CODIGO"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.BorderColor = System.Drawing.Color.Navy
        Me.GroupControl1.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.txtTutor)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.LblMunicipio)
        Me.GroupControl1.Controls.Add(Me.LblCodigoINE)
        Me.GroupControl1.Controls.Add(Me.TXTOtros)
        Me.GroupControl1.Controls.Add(Me.sexo)
        Me.GroupControl1.Controls.Add(Me.Label37)
        Me.GroupControl1.Controls.Add(Me.TXTPuerta)
        Me.GroupControl1.Controls.Add(Me.Label36)
        Me.GroupControl1.Controls.Add(Me.TXTPiso)
        Me.GroupControl1.Controls.Add(Me.Label35)
        Me.GroupControl1.Controls.Add(Me.TXTEscalera)
        Me.GroupControl1.Controls.Add(Me.Label34)
        Me.GroupControl1.Controls.Add(Me.TXTLetra)
        Me.GroupControl1.Controls.Add(Me.Label33)
        Me.GroupControl1.Controls.Add(Me.TXTnumcalle)
        Me.GroupControl1.Controls.Add(Me.Label32)
        Me.GroupControl1.Controls.Add(Me.LblTipoVia)
        Me.GroupControl1.Controls.Add(Me.ComboTipovia)
        Me.GroupControl1.Controls.Add(Me.Label31)
        Me.GroupControl1.Controls.Add(Me.violencia)
        Me.GroupControl1.Controls.Add(Me.tipod)
        Me.GroupControl1.Controls.Add(Me.REgEco)
        Me.GroupControl1.Controls.Add(Me.niso)
        Me.GroupControl1.Controls.Add(Me.naciniso)
        Me.GroupControl1.Controls.Add(Me.combotipodoc)
        Me.GroupControl1.Controls.Add(Me.btcp)
        Me.GroupControl1.Controls.Add(Me.txtcp)
        Me.GroupControl1.Controls.Add(Me.Label20)
        Me.GroupControl1.Controls.Add(Me.Checkmenor)
        Me.GroupControl1.Controls.Add(Me.Label18)
        Me.GroupControl1.Controls.Add(Me.Checkaut)
        Me.GroupControl1.Controls.Add(Me.txtcif)
        Me.GroupControl1.Controls.Add(Me.Label16)
        Me.GroupControl1.Controls.Add(Me.Label15)
        Me.GroupControl1.Controls.Add(Me.txtprovi)
        Me.GroupControl1.Controls.Add(Me.Label10)
        Me.GroupControl1.Controls.Add(Me.txtpobla)
        Me.GroupControl1.Controls.Add(Me.Label9)
        Me.GroupControl1.Controls.Add(Me.txtdomicilio)
        Me.GroupControl1.Controls.Add(Me.Label8)
        Me.GroupControl1.Controls.Add(Me.Label7)
        Me.GroupControl1.Controls.Add(Me.txtnombre1)
        Me.GroupControl1.Controls.Add(Me.txtape2)
        Me.GroupControl1.Controls.Add(Me.Txtape1)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Location = New System.Drawing.Point(21, 567)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(1314, 132)
        Me.GroupControl1.TabIndex = 28
        Me.GroupControl1.Text = "Defendido"
        '
        'txtTutor
        '
        Me.txtTutor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTutor.Location = New System.Drawing.Point(69, 37)
        Me.txtTutor.MaxLength = 75
        Me.txtTutor.Name = "txtTutor"
        Me.txtTutor.ReadOnly = True
        Me.txtTutor.Size = New System.Drawing.Size(475, 21)
        Me.txtTutor.TabIndex = 134
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 133
        Me.Label4.Text = "Tutor"
        '
        'LblMunicipio
        '
        Me.LblMunicipio.AutoSize = True
        Me.LblMunicipio.Location = New System.Drawing.Point(1054, 104)
        Me.LblMunicipio.Name = "LblMunicipio"
        Me.LblMunicipio.Size = New System.Drawing.Size(68, 13)
        Me.LblMunicipio.TabIndex = 126
        Me.LblMunicipio.Text = "Municipo INE"
        '
        'LblCodigoINE
        '
        Me.LblCodigoINE.AutoSize = True
        Me.LblCodigoINE.Location = New System.Drawing.Point(977, 104)
        Me.LblCodigoINE.Name = "LblCodigoINE"
        Me.LblCodigoINE.Size = New System.Drawing.Size(69, 13)
        Me.LblCodigoINE.TabIndex = 125
        Me.LblCodigoINE.Text = "Provincia Ine"
        '
        'TXTOtros
        '
        Me.TXTOtros.Location = New System.Drawing.Point(565, 101)
        Me.TXTOtros.MaxLength = 30
        Me.TXTOtros.Name = "TXTOtros"
        Me.TXTOtros.ReadOnly = True
        Me.TXTOtros.Size = New System.Drawing.Size(223, 21)
        Me.TXTOtros.TabIndex = 124
        '
        'sexo
        '
        Me.sexo.EditValue = "H"
        Me.sexo.Location = New System.Drawing.Point(1173, 98)
        Me.sexo.Name = "sexo"
        Me.sexo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("H", "Hombre"), New DevExpress.XtraEditors.Controls.RadioGroupItem("M", "Mujer")})
        Me.sexo.Size = New System.Drawing.Size(127, 26)
        Me.sexo.TabIndex = 132
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(510, 104)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(34, 13)
        Me.Label37.TabIndex = 123
        Me.Label37.Text = "Otros"
        '
        'TXTPuerta
        '
        Me.TXTPuerta.Location = New System.Drawing.Point(937, 71)
        Me.TXTPuerta.MaxLength = 1
        Me.TXTPuerta.Name = "TXTPuerta"
        Me.TXTPuerta.Size = New System.Drawing.Size(29, 21)
        Me.TXTPuerta.TabIndex = 122
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(884, 76)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(39, 13)
        Me.Label36.TabIndex = 121
        Me.Label36.Text = "Puerta"
        '
        'TXTPiso
        '
        Me.TXTPiso.Location = New System.Drawing.Point(836, 72)
        Me.TXTPiso.MaxLength = 2
        Me.TXTPiso.Name = "TXTPiso"
        Me.TXTPiso.Size = New System.Drawing.Size(29, 21)
        Me.TXTPiso.TabIndex = 120
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(805, 76)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 13)
        Me.Label35.TabIndex = 119
        Me.Label35.Text = "Piso"
        '
        'TXTEscalera
        '
        Me.TXTEscalera.Location = New System.Drawing.Point(759, 73)
        Me.TXTEscalera.MaxLength = 1
        Me.TXTEscalera.Name = "TXTEscalera"
        Me.TXTEscalera.Size = New System.Drawing.Size(29, 21)
        Me.TXTEscalera.TabIndex = 118
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(708, 77)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(47, 13)
        Me.Label34.TabIndex = 117
        Me.Label34.Text = "Escalera"
        '
        'TXTLetra
        '
        Me.TXTLetra.Location = New System.Drawing.Point(657, 73)
        Me.TXTLetra.MaxLength = 1
        Me.TXTLetra.Name = "TXTLetra"
        Me.TXTLetra.Size = New System.Drawing.Size(29, 21)
        Me.TXTLetra.TabIndex = 116
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(619, 76)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 13)
        Me.Label33.TabIndex = 115
        Me.Label33.Text = "Letra"
        '
        'TXTnumcalle
        '
        Me.TXTnumcalle.Location = New System.Drawing.Point(565, 74)
        Me.TXTnumcalle.MaxLength = 4
        Me.TXTnumcalle.Name = "TXTnumcalle"
        Me.TXTnumcalle.Size = New System.Drawing.Size(50, 21)
        Me.TXTnumcalle.TabIndex = 114
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(513, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 13)
        Me.Label32.TabIndex = 113
        Me.Label32.Text = "Nº Calle"
        '
        'LblTipoVia
        '
        Me.LblTipoVia.AutoSize = True
        Me.LblTipoVia.Location = New System.Drawing.Point(242, 75)
        Me.LblTipoVia.Name = "LblTipoVia"
        Me.LblTipoVia.Size = New System.Drawing.Size(59, 13)
        Me.LblTipoVia.TabIndex = 112
        Me.LblTipoVia.Text = "Tipo de Via"
        '
        'ComboTipovia
        '
        Me.ComboTipovia.BackColor = System.Drawing.Color.Transparent
        Me.ComboTipovia.DisplayMember = "Abreviatura"
        Me.ComboTipovia.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboTipovia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTipovia.Enabled = False
        Me.ComboTipovia.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ComboTipovia.ForeColor = System.Drawing.Color.Black
        Me.ComboTipovia.FormattingEnabled = True
        Me.ComboTipovia.ItemColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ComboTipovia.ItemHeight = 25
        Me.ComboTipovia.Location = New System.Drawing.Point(69, 64)
        Me.ComboTipovia.Name = "ComboTipovia"
        Me.ComboTipovia.Size = New System.Drawing.Size(165, 31)
        Me.ComboTipovia.StartIndex = 0
        Me.ComboTipovia.TabIndex = 111
        Me.ComboTipovia.ValueMember = "Abreviatura"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 75)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 13)
        Me.Label31.TabIndex = 110
        Me.Label31.Text = "Tipo Via"
        '
        'violencia
        '
        Me.violencia.AutoSize = True
        Me.violencia.Location = New System.Drawing.Point(829, 7)
        Me.violencia.Name = "violencia"
        Me.violencia.Size = New System.Drawing.Size(67, 17)
        Me.violencia.TabIndex = 95
        Me.violencia.Text = "Violencia"
        Me.violencia.UseVisualStyleBackColor = True
        '
        'tipod
        '
        Me.tipod.AutoSize = True
        Me.tipod.BackColor = System.Drawing.SystemColors.Control
        Me.tipod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipod.Location = New System.Drawing.Point(598, 48)
        Me.tipod.Name = "tipod"
        Me.tipod.Size = New System.Drawing.Size(0, 17)
        Me.tipod.TabIndex = 109
        '
        'REgEco
        '
        Me.REgEco.DisplayMember = "TEXTO"
        Me.REgEco.Enabled = False
        Me.REgEco.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REgEco.FormattingEnabled = True
        Me.REgEco.Location = New System.Drawing.Point(1095, 3)
        Me.REgEco.Name = "REgEco"
        Me.REgEco.Size = New System.Drawing.Size(205, 24)
        Me.REgEco.TabIndex = 89
        Me.REgEco.ValueMember = "CODIGO"
        '
        'niso
        '
        Me.niso.AutoSize = True
        Me.niso.BackColor = System.Drawing.SystemColors.Control
        Me.niso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.niso.Location = New System.Drawing.Point(836, 287)
        Me.niso.Name = "niso"
        Me.niso.Size = New System.Drawing.Size(0, 17)
        Me.niso.TabIndex = 108
        '
        'naciniso
        '
        Me.naciniso.DisplayMember = "NombrePais"
        Me.naciniso.Enabled = False
        Me.naciniso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.naciniso.FormattingEnabled = True
        Me.naciniso.Location = New System.Drawing.Point(1007, 33)
        Me.naciniso.Name = "naciniso"
        Me.naciniso.Size = New System.Drawing.Size(194, 24)
        Me.naciniso.TabIndex = 76
        Me.naciniso.ValueMember = "Codigo"
        '
        'combotipodoc
        '
        Me.combotipodoc.DisplayMember = "TEXTO"
        Me.combotipodoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combotipodoc.FormattingEnabled = True
        Me.combotipodoc.ItemHeight = 16
        Me.combotipodoc.Location = New System.Drawing.Point(622, 34)
        Me.combotipodoc.Name = "combotipodoc"
        Me.combotipodoc.Size = New System.Drawing.Size(107, 24)
        Me.combotipodoc.TabIndex = 70
        Me.combotipodoc.ValueMember = "CODIGO"
        '
        'btcp
        '
        Me.btcp.Location = New System.Drawing.Point(1087, 73)
        Me.btcp.Margin = New System.Windows.Forms.Padding(2)
        Me.btcp.Name = "btcp"
        Me.btcp.Size = New System.Drawing.Size(26, 19)
        Me.btcp.TabIndex = 74
        Me.btcp.Text = "..."
        Me.btcp.UseVisualStyleBackColor = True
        '
        'txtcp
        '
        Me.txtcp.Location = New System.Drawing.Point(1036, 73)
        Me.txtcp.Margin = New System.Windows.Forms.Padding(2)
        Me.txtcp.MaxLength = 5
        Me.txtcp.Name = "txtcp"
        Me.txtcp.ReadOnly = True
        Me.txtcp.Size = New System.Drawing.Size(48, 21)
        Me.txtcp.TabIndex = 79
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(988, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(101, 13)
        Me.Label20.TabIndex = 102
        Me.Label20.Text = "Regimen Economico"
        '
        'Checkmenor
        '
        Me.Checkmenor.AutoSize = True
        Me.Checkmenor.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Checkmenor.Location = New System.Drawing.Point(1209, 39)
        Me.Checkmenor.Name = "Checkmenor"
        Me.Checkmenor.Size = New System.Drawing.Size(56, 17)
        Me.Checkmenor.TabIndex = 88
        Me.Checkmenor.Text = "Menor"
        Me.Checkmenor.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(937, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 13)
        Me.Label18.TabIndex = 100
        Me.Label18.Text = "Nacionalidad"
        '
        'Checkaut
        '
        Me.Checkaut.AutoSize = True
        Me.Checkaut.Location = New System.Drawing.Point(902, 7)
        Me.Checkaut.Name = "Checkaut"
        Me.Checkaut.Size = New System.Drawing.Size(85, 17)
        Me.Checkaut.TabIndex = 94
        Me.Checkaut.Text = "Autorización"
        Me.Checkaut.UseVisualStyleBackColor = True
        '
        'txtcif
        '
        Me.txtcif.Location = New System.Drawing.Point(791, 36)
        Me.txtcif.MaxLength = 9
        Me.txtcif.Name = "txtcif"
        Me.txtcif.ReadOnly = True
        Me.txtcif.Size = New System.Drawing.Size(133, 21)
        Me.txtcif.TabIndex = 72
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(737, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 98
        Me.Label16.Text = "CIF/NIF..."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(561, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 97
        Me.Label15.Text = "TipoDoc"
        '
        'txtprovi
        '
        Me.txtprovi.Location = New System.Drawing.Point(844, 101)
        Me.txtprovi.Name = "txtprovi"
        Me.txtprovi.ReadOnly = True
        Me.txtprovi.Size = New System.Drawing.Size(112, 21)
        Me.txtprovi.TabIndex = 83
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(805, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Prov."
        '
        'txtpobla
        '
        Me.txtpobla.Enabled = False
        Me.txtpobla.Location = New System.Drawing.Point(1120, 73)
        Me.txtpobla.Name = "txtpobla"
        Me.txtpobla.ReadOnly = True
        Me.txtpobla.Size = New System.Drawing.Size(138, 21)
        Me.txtpobla.TabIndex = 107
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(972, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "Poblacion"
        '
        'txtdomicilio
        '
        Me.txtdomicilio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtdomicilio.Location = New System.Drawing.Point(71, 101)
        Me.txtdomicilio.MaxLength = 70
        Me.txtdomicilio.Name = "txtdomicilio"
        Me.txtdomicilio.ReadOnly = True
        Me.txtdomicilio.Size = New System.Drawing.Size(433, 21)
        Me.txtdomicilio.TabIndex = 77
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "Domicilio"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(557, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Nombre"
        '
        'txtnombre1
        '
        Me.txtnombre1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnombre1.Location = New System.Drawing.Point(602, 6)
        Me.txtnombre1.MaxLength = 75
        Me.txtnombre1.Name = "txtnombre1"
        Me.txtnombre1.ReadOnly = True
        Me.txtnombre1.Size = New System.Drawing.Size(221, 21)
        Me.txtnombre1.TabIndex = 68
        '
        'txtape2
        '
        Me.txtape2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtape2.Location = New System.Drawing.Point(333, 6)
        Me.txtape2.MaxLength = 75
        Me.txtape2.Name = "txtape2"
        Me.txtape2.ReadOnly = True
        Me.txtape2.Size = New System.Drawing.Size(222, 21)
        Me.txtape2.TabIndex = 67
        '
        'Txtape1
        '
        Me.Txtape1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtape1.Location = New System.Drawing.Point(104, 6)
        Me.Txtape1.MaxLength = 75
        Me.Txtape1.Name = "Txtape1"
        Me.Txtape1.ReadOnly = True
        Me.Txtape1.Size = New System.Drawing.Size(217, 21)
        Me.Txtape1.TabIndex = 66
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Defendido Apellidos"
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.BorderColor = System.Drawing.Color.Navy
        Me.GroupControl3.AppearanceCaption.Options.UseBorderColor = True
        Me.GroupControl3.Controls.Add(Me.lbldniper)
        Me.GroupControl3.Controls.Add(Me.dnipersonal)
        Me.GroupControl3.Controls.Add(Me.Letrado)
        Me.GroupControl3.Controls.Add(Me.Buttonjuzga)
        Me.GroupControl3.Controls.Add(Me.Tribunal)
        Me.GroupControl3.Controls.Add(Me.txtautos)
        Me.GroupControl3.Controls.Add(Me.txtnig)
        Me.GroupControl3.Controls.Add(Me.Label30)
        Me.GroupControl3.Controls.Add(Me.Label29)
        Me.GroupControl3.Controls.Add(Me.Txtletrado)
        Me.GroupControl3.Controls.Add(Me.Label25)
        Me.GroupControl3.Controls.Add(Me.Texttribu)
        Me.GroupControl3.Controls.Add(Me.Label1)
        Me.GroupControl3.Location = New System.Drawing.Point(21, 705)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(1314, 43)
        Me.GroupControl3.TabIndex = 29
        Me.GroupControl3.Text = "Datos Procedimiento"
        '
        'lbldniper
        '
        Me.lbldniper.AutoSize = True
        Me.lbldniper.Location = New System.Drawing.Point(1255, 12)
        Me.lbldniper.Name = "lbldniper"
        Me.lbldniper.Size = New System.Drawing.Size(44, 13)
        Me.lbldniper.TabIndex = 108
        Me.lbldniper.Text = "Label23"
        Me.lbldniper.Visible = False
        '
        'dnipersonal
        '
        Me.dnipersonal.AutoSize = True
        Me.dnipersonal.Location = New System.Drawing.Point(1281, 13)
        Me.dnipersonal.Name = "dnipersonal"
        Me.dnipersonal.Size = New System.Drawing.Size(31, 13)
        Me.dnipersonal.TabIndex = 107
        Me.dnipersonal.Text = "Sexo"
        '
        'Letrado
        '
        Me.Letrado.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Letrado.Location = New System.Drawing.Point(72, 9)
        Me.Letrado.Name = "Letrado"
        Me.Letrado.Size = New System.Drawing.Size(48, 23)
        Me.Letrado.TabIndex = 64
        '
        'Buttonjuzga
        '
        Me.Buttonjuzga.Location = New System.Drawing.Point(973, 12)
        Me.Buttonjuzga.Margin = New System.Windows.Forms.Padding(2)
        Me.Buttonjuzga.Name = "Buttonjuzga"
        Me.Buttonjuzga.Size = New System.Drawing.Size(26, 19)
        Me.Buttonjuzga.TabIndex = 65
        Me.Buttonjuzga.Text = "..."
        Me.Buttonjuzga.UseVisualStyleBackColor = True
        '
        'Tribunal
        '
        Me.Tribunal.Location = New System.Drawing.Point(916, 12)
        Me.Tribunal.Margin = New System.Windows.Forms.Padding(2)
        Me.Tribunal.Name = "Tribunal"
        Me.Tribunal.Size = New System.Drawing.Size(48, 21)
        Me.Tribunal.TabIndex = 62
        '
        'txtautos
        '
        Me.txtautos.Location = New System.Drawing.Point(737, 12)
        Me.txtautos.Margin = New System.Windows.Forms.Padding(2)
        Me.txtautos.Mask = "00000.00/0000"
        Me.txtautos.Name = "txtautos"
        Me.txtautos.Size = New System.Drawing.Size(104, 21)
        Me.txtautos.TabIndex = 67
        Me.txtautos.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txtnig
        '
        Me.txtnig.Location = New System.Drawing.Point(527, 13)
        Me.txtnig.Margin = New System.Windows.Forms.Padding(2)
        Me.txtnig.Mask = "00000-00-A-0000-0000000"
        Me.txtnig.Name = "txtnig"
        Me.txtnig.Size = New System.Drawing.Size(134, 21)
        Me.txtnig.TabIndex = 69
        Me.txtnig.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(496, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 13)
        Me.Label30.TabIndex = 81
        Me.Label30.Text = "N.I.G"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(681, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(50, 13)
        Me.Label29.TabIndex = 80
        Me.Label29.Text = "Nº Autos"
        '
        'Txtletrado
        '
        Me.Txtletrado.Location = New System.Drawing.Point(129, 12)
        Me.Txtletrado.Name = "Txtletrado"
        Me.Txtletrado.ReadOnly = True
        Me.Txtletrado.Size = New System.Drawing.Size(338, 21)
        Me.Txtletrado.TabIndex = 76
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(22, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 75
        Me.Label25.Text = "Letrado"
        '
        'Texttribu
        '
        Me.Texttribu.Location = New System.Drawing.Point(1005, 12)
        Me.Texttribu.Name = "Texttribu"
        Me.Texttribu.ReadOnly = True
        Me.Texttribu.Size = New System.Drawing.Size(230, 21)
        Me.Texttribu.TabIndex = 72
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(865, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Tribunal"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(21, 41)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(651, 448)
        Me.DataGridView2.TabIndex = 31
        '
        'Aprobar
        '
        Me.Aprobar.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.Aprobar.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Aprobar.Appearance.Options.UseBackColor = True
        Me.Aprobar.Appearance.Options.UseForeColor = True
        Me.Aprobar.Location = New System.Drawing.Point(46, 12)
        Me.Aprobar.Name = "Aprobar"
        Me.Aprobar.Size = New System.Drawing.Size(75, 23)
        Me.Aprobar.TabIndex = 32
        Me.Aprobar.Text = "Aprobar"
        '
        'Denegar
        '
        Me.Denegar.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
        Me.Denegar.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Denegar.Appearance.Options.UseBackColor = True
        Me.Denegar.Appearance.Options.UseForeColor = True
        Me.Denegar.Location = New System.Drawing.Point(202, 12)
        Me.Denegar.Name = "Denegar"
        Me.Denegar.Size = New System.Drawing.Size(75, 23)
        Me.Denegar.TabIndex = 33
        Me.Denegar.Text = "Denegar"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Success
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.Location = New System.Drawing.Point(387, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 34
        Me.SimpleButton1.Text = "Historico"
        '
        'lbldeleg
        '
        Me.lbldeleg.Location = New System.Drawing.Point(1255, 24)
        Me.lbldeleg.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldeleg.Name = "lbldeleg"
        Me.lbldeleg.Size = New System.Drawing.Size(66, 13)
        Me.lbldeleg.TabIndex = 106
        Me.lbldeleg.Text = "LabelControl2"
        Me.lbldeleg.Visible = False
        '
        'DateTimehasta
        '
        Me.DateTimehasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimehasta.Location = New System.Drawing.Point(785, 15)
        Me.DateTimehasta.Name = "DateTimehasta"
        Me.DateTimehasta.Size = New System.Drawing.Size(142, 20)
        Me.DateTimehasta.TabIndex = 105
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(746, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Hasta"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(512, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 13)
        Me.Label21.TabIndex = 103
        Me.Label21.Text = "Desde"
        '
        'DateTimedesde
        '
        Me.DateTimedesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimedesde.Location = New System.Drawing.Point(573, 15)
        Me.DateTimedesde.Name = "DateTimedesde"
        Me.DateTimedesde.Size = New System.Drawing.Size(142, 20)
        Me.DateTimedesde.TabIndex = 102
        '
        'PdfCommandBar4
        '
        Me.PdfCommandBar4.BarName = ""
        Me.PdfCommandBar4.Control = Nothing
        Me.PdfCommandBar4.DockCol = 0
        Me.PdfCommandBar4.DockRow = 1
        Me.PdfCommandBar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.PdfCommandBar4.FloatLocation = New System.Drawing.Point(285, 207)
        Me.PdfCommandBar4.Offset = 335
        Me.PdfCommandBar4.Text = ""
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Visor1)
        Me.PanelControl1.Location = New System.Drawing.Point(678, 41)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(655, 439)
        Me.PanelControl1.TabIndex = 107
        '
        'Bar3
        '
        Me.Bar3.BarName = "Personalizada 4"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.Text = "Personalizada 4"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Personalizada 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.Text = "Personalizada 3"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Personalizada 2"
        Me.Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar1.DockCol = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Personalizada 2"
        '
        'BtnCerrarForm
        '
        Me.BtnCerrarForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCerrarForm.Image = CType(resources.GetObject("BtnCerrarForm.Image"), System.Drawing.Image)
        Me.BtnCerrarForm.Location = New System.Drawing.Point(1317, 14)
        Me.BtnCerrarForm.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCerrarForm.Name = "BtnCerrarForm"
        Me.BtnCerrarForm.Size = New System.Drawing.Size(16, 16)
        Me.BtnCerrarForm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BtnCerrarForm.TabIndex = 108
        Me.BtnCerrarForm.TabStop = False
        '
        'Visor1
        '
        Me.Visor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Visor1.Location = New System.Drawing.Point(2, 2)
        Me.Visor1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Visor1.Name = "Visor1"
        Me.Visor1.Size = New System.Drawing.Size(651, 435)
        Me.Visor1.TabIndex = 0
        '
        'FormPeticionesInternet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1360, 760)
        Me.Controls.Add(Me.BtnCerrarForm)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lbldeleg)
        Me.Controls.Add(Me.DateTimehasta)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.DateTimedesde)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.Denegar)
        Me.Controls.Add(Me.Aprobar)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormPeticionesInternet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Peticiones Internet"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.sexo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.BtnCerrarForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label2 As Label
    Friend WithEvents CBpartido As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents numeronie As Label
    Friend WithEvents Numeroant As Label
    Friend WithEvents txtfecha As TextBox
    Friend WithEvents txtRegistro As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents sexo As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LblMunicipio As Label
    Friend WithEvents LblCodigoINE As Label
    Friend WithEvents TXTOtros As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents TXTPuerta As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents TXTPiso As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents TXTEscalera As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents TXTLetra As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents TXTnumcalle As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents LblTipoVia As Label
    Friend WithEvents ComboTipovia As CTSkinet.CTSkinetCombo
    Friend WithEvents Label31 As Label
    Friend WithEvents violencia As CheckBox
    Friend WithEvents tipod As Label
    Friend WithEvents REgEco As ComboBox
    Friend WithEvents EstCivil As ComboBox
    Friend WithEvents niso As Label
    Friend WithEvents naciniso As ComboBox
    Friend WithEvents combotipodoc As ComboBox
    Friend WithEvents btcp As Button
    Friend WithEvents txtcp As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Checkmenor As CheckBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Checkaut As CheckBox
    Friend WithEvents txtcif As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtprovi As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtpobla As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtdomicilio As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtnombre1 As TextBox
    Friend WithEvents txtape2 As TextBox
    Friend WithEvents Txtape1 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Letrado As TextBox
    Friend WithEvents Buttonjuzga As Button
    Friend WithEvents Tribunal As TextBox
    Friend WithEvents txtautos As MaskedTextBox
    Friend WithEvents txtnig As MaskedTextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Txtletrado As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Texttribu As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtTutor As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents denegado As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents fechaa As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents aprob As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents Aprobar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Denegar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lbldeleg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateTimehasta As DateTimePicker
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents DateTimedesde As DateTimePicker
    Friend WithEvents Aplicar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lbldniper As Label
    Friend WithEvents dnipersonal As Label
    Friend WithEvents PdfCommandBar4 As DevExpress.XtraPdfViewer.Bars.PdfCommandBar
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Visor1 As Delegacionesv2.Visor
    Friend WithEvents BtnCerrarForm As PictureBox
End Class
End Namespace

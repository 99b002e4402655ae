Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PedirDatos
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNumeroRegistro = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ape1 = New CTSkinet.CTSkinetTextBox()
        Me.ape2 = New CTSkinet.CTSkinetTextBox()
        Me.nom = New CTSkinet.CTSkinetTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tipodoccombo = New CTSkinet.CTSkinetCombo()
        Me.Comarentt = New CTSkinet.CTSkinetCombo()
        Me.CheckBox1 = New CTSkinet.CTSkinetCheckBox()
        Me.DNI = New CTSkinet.CTSkinetTextBox()
        Me.Button1 = New CTSkinet.CTSkinetButton()
        Me.Button3 = New CTSkinet.CTSkinetButton()
        Me.Button2 = New CTSkinet.CTSkinetButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbldniper = New DevExpress.XtraEditors.LabelControl()
        Me.lbldeleg = New DevExpress.XtraEditors.LabelControl()
        Me.Numeroant = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(224, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 29)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Familiares"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(47, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 124
        Me.Label9.Text = "NIE"
        '
        'txtNumeroRegistro
        '
        Me.txtNumeroRegistro.Location = New System.Drawing.Point(164, 59)
        Me.txtNumeroRegistro.Name = "txtNumeroRegistro"
        Me.txtNumeroRegistro.ReadOnly = True
        Me.txtNumeroRegistro.Size = New System.Drawing.Size(117, 21)
        Me.txtNumeroRegistro.TabIndex = 123
        Me.txtNumeroRegistro.TabStop = False
        Me.txtNumeroRegistro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumeroRegistro.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(48, 322)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "Apellido 1"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(47, 285)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 17)
        Me.Label5.TabIndex = 129
        Me.Label5.Text = "Parentesco"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(47, 226)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 17)
        Me.Label21.TabIndex = 128
        Me.Label21.Text = "Tipo Documento"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(47, 193)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 127
        Me.Label3.Text = "Nombre"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 126
        Me.Label2.Text = "Apellido 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 125
        Me.Label4.Text = "Apellido 1"
        '
        'ape1
        '
        Me.ape1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ape1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ape1.Location = New System.Drawing.Point(164, 87)
        Me.ape1.MainColor = System.Drawing.Color.White
        Me.ape1.MaxLength = 50
        Me.ape1.Multiline = False
        Me.ape1.Name = "ape1"
        Me.ape1.PlaceHolder = ""
        Me.ape1.PlaceHolderColor = System.Drawing.SystemColors.GrayText
        Me.ape1.ReadOnly = False
        Me.ape1.SelectionLength = 0
        Me.ape1.SelectionStart = 0
        Me.ape1.Size = New System.Drawing.Size(355, 30)
        Me.ape1.TabIndex = 131
        Me.ape1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ape1.UseSystemPasswordChar = False
        '
        'ape2
        '
        Me.ape2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.ape2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ape2.Location = New System.Drawing.Point(164, 129)
        Me.ape2.MainColor = System.Drawing.Color.White
        Me.ape2.MaxLength = 50
        Me.ape2.Multiline = False
        Me.ape2.Name = "ape2"
        Me.ape2.PlaceHolder = ""
        Me.ape2.PlaceHolderColor = System.Drawing.SystemColors.GrayText
        Me.ape2.ReadOnly = False
        Me.ape2.SelectionLength = 0
        Me.ape2.SelectionStart = 0
        Me.ape2.Size = New System.Drawing.Size(355, 30)
        Me.ape2.TabIndex = 132
        Me.ape2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ape2.UseSystemPasswordChar = False
        '
        'nom
        '
        Me.nom.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.nom.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nom.Location = New System.Drawing.Point(164, 176)
        Me.nom.MainColor = System.Drawing.Color.White
        Me.nom.MaxLength = 50
        Me.nom.Multiline = False
        Me.nom.Name = "nom"
        Me.nom.PlaceHolder = ""
        Me.nom.PlaceHolderColor = System.Drawing.SystemColors.GrayText
        Me.nom.ReadOnly = False
        Me.nom.SelectionLength = 0
        Me.nom.SelectionStart = 0
        Me.nom.Size = New System.Drawing.Size(355, 30)
        Me.nom.TabIndex = 133
        Me.nom.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.nom.UseSystemPasswordChar = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(308, 226)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 17)
        Me.Label22.TabIndex = 134
        Me.Label22.Text = "Nº "
        '
        'tipodoccombo
        '
        Me.tipodoccombo.BackColor = System.Drawing.Color.Transparent
        Me.tipodoccombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.tipodoccombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tipodoccombo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.tipodoccombo.ForeColor = System.Drawing.Color.Black
        Me.tipodoccombo.FormattingEnabled = True
        Me.tipodoccombo.ItemColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.tipodoccombo.ItemHeight = 25
        Me.tipodoccombo.Location = New System.Drawing.Point(164, 224)
        Me.tipodoccombo.Name = "tipodoccombo"
        Me.tipodoccombo.Size = New System.Drawing.Size(121, 31)
        Me.tipodoccombo.StartIndex = 0
        Me.tipodoccombo.TabIndex = 135
        '
        'Comarentt
        '
        Me.Comarentt.BackColor = System.Drawing.Color.Transparent
        Me.Comarentt.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Comarentt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comarentt.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Comarentt.ForeColor = System.Drawing.Color.Black
        Me.Comarentt.FormattingEnabled = True
        Me.Comarentt.ItemColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Comarentt.ItemHeight = 25
        Me.Comarentt.Location = New System.Drawing.Point(190, 271)
        Me.Comarentt.Name = "Comarentt"
        Me.Comarentt.Size = New System.Drawing.Size(160, 31)
        Me.Comarentt.StartIndex = 0
        Me.Comarentt.TabIndex = 136
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Checked = False
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(369, 281)
        Me.CheckBox1.MainColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(150, 21)
        Me.CheckBox1.SliderLocation = CTSkinet.CTSkinetCheckBox.SliderLocations.Center
        Me.CheckBox1.TabIndex = 138
        Me.CheckBox1.Text = "Autorizacion"
        '
        'DNI
        '
        Me.DNI.BorderColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.DNI.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.DNI.Location = New System.Drawing.Point(369, 224)
        Me.DNI.MainColor = System.Drawing.Color.White
        Me.DNI.MaxLength = 15
        Me.DNI.Multiline = False
        Me.DNI.Name = "DNI"
        Me.DNI.PlaceHolder = ""
        Me.DNI.PlaceHolderColor = System.Drawing.SystemColors.GrayText
        Me.DNI.ReadOnly = False
        Me.DNI.SelectionLength = 0
        Me.DNI.SelectionStart = 0
        Me.DNI.Size = New System.Drawing.Size(150, 30)
        Me.DNI.TabIndex = 139
        Me.DNI.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.DNI.UseSystemPasswordChar = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.Window
        Me.Button1.Location = New System.Drawing.Point(78, 355)
        Me.Button1.MainColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 35)
        Me.Button1.TabIndex = 140
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.Window
        Me.Button3.Location = New System.Drawing.Point(231, 355)
        Me.Button3.MainColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(104, 35)
        Me.Button3.TabIndex = 141
        Me.Button3.Text = "Actualizar"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.Window
        Me.Button2.Location = New System.Drawing.Point(389, 355)
        Me.Button2.MainColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 35)
        Me.Button2.TabIndex = 142
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(437, 320)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "Nombre"
        Me.Label7.Visible = False
        '
        'lbldniper
        '
        Me.lbldniper.Location = New System.Drawing.Point(523, 340)
        Me.lbldniper.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldniper.Name = "lbldniper"
        Me.lbldniper.Size = New System.Drawing.Size(66, 13)
        Me.lbldniper.TabIndex = 145
        Me.lbldniper.Text = "LabelControl2"
        Me.lbldniper.Visible = False
        '
        'lbldeleg
        '
        Me.lbldeleg.Location = New System.Drawing.Point(523, 310)
        Me.lbldeleg.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldeleg.Name = "lbldeleg"
        Me.lbldeleg.Size = New System.Drawing.Size(66, 13)
        Me.lbldeleg.TabIndex = 144
        Me.lbldeleg.Text = "LabelControl2"
        Me.lbldeleg.Visible = False
        '
        'Numeroant
        '
        Me.Numeroant.AutoSize = True
        Me.Numeroant.Location = New System.Drawing.Point(567, 310)
        Me.Numeroant.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Numeroant.Name = "Numeroant"
        Me.Numeroant.Size = New System.Drawing.Size(13, 13)
        Me.Numeroant.TabIndex = 143
        Me.Numeroant.Text = "0"
        Me.Numeroant.Visible = False
        '
        'Representante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 418)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbldniper)
        Me.Controls.Add(Me.lbldeleg)
        Me.Controls.Add(Me.Numeroant)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DNI)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Comarentt)
        Me.Controls.Add(Me.tipodoccombo)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.nom)
        Me.Controls.Add(Me.ape2)
        Me.Controls.Add(Me.ape1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtNumeroRegistro)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Representante"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Representante"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtNumeroRegistro As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents ape1 As CTSkinet.CTSkinetTextBox
    Friend WithEvents ape2 As CTSkinet.CTSkinetTextBox
    Friend WithEvents nom As CTSkinet.CTSkinetTextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents tipodoccombo As CTSkinet.CTSkinetCombo
    Friend WithEvents Comarentt As CTSkinet.CTSkinetCombo
    Friend WithEvents CheckBox1 As CTSkinet.CTSkinetCheckBox
    Friend WithEvents DNI As CTSkinet.CTSkinetTextBox
    Friend WithEvents Button1 As CTSkinet.CTSkinetButton
    Friend WithEvents Button3 As CTSkinet.CTSkinetButton
    Friend WithEvents Button2 As CTSkinet.CTSkinetButton
    Friend WithEvents Label7 As Label
    Friend WithEvents lbldniper As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbldeleg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Numeroant As Label
End Class
End Namespace

Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BuscaColegiados
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.BtnNuevoReg = New CTSkinet.CTSkinetButton()
        Me.lbldeleg = New DevExpress.XtraEditors.LabelControl()
        Me.lbldniper = New System.Windows.Forms.Label()
        Me.ncoleg = New DevExpress.XtraEditors.LabelControl()
        Me.nombre = New DevExpress.XtraEditors.LabelControl()
        Me.cifcoleg = New DevExpress.XtraEditors.LabelControl()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(23, 55)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(747, 372)
        Me.DataGridView1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(72, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Nombre o Apellido Colegiado"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(221, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(407, 21)
        Me.TextBox1.TabIndex = 6
        '
        'BtnNuevoReg
        '
        Me.BtnNuevoReg.BackColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.FlatAppearance.BorderColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.FlatAppearance.BorderSize = 0
        Me.BtnNuevoReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNuevoReg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNuevoReg.ForeColor = System.Drawing.SystemColors.Window
        Me.BtnNuevoReg.Location = New System.Drawing.Point(650, 12)
        Me.BtnNuevoReg.MainColor = System.Drawing.Color.DarkTurquoise
        Me.BtnNuevoReg.Name = "BtnNuevoReg"
        Me.BtnNuevoReg.Size = New System.Drawing.Size(120, 35)
        Me.BtnNuevoReg.TabIndex = 70
        Me.BtnNuevoReg.Text = "Buscar"
        Me.BtnNuevoReg.UseVisualStyleBackColor = False
        '
        'lbldeleg
        '
        Me.lbldeleg.Location = New System.Drawing.Point(527, 1)
        Me.lbldeleg.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldeleg.Name = "lbldeleg"
        Me.lbldeleg.Size = New System.Drawing.Size(41, 13)
        Me.lbldeleg.TabIndex = 73
        Me.lbldeleg.Text = "Sanlucar"
        Me.lbldeleg.Visible = False
        '
        'lbldniper
        '
        Me.lbldniper.AutoSize = True
        Me.lbldniper.Location = New System.Drawing.Point(550, -14)
        Me.lbldniper.Name = "lbldniper"
        Me.lbldniper.Size = New System.Drawing.Size(0, 13)
        Me.lbldniper.TabIndex = 72
        Me.lbldniper.Visible = False
        '
        'ncoleg
        '
        Me.ncoleg.Location = New System.Drawing.Point(42, 7)
        Me.ncoleg.Margin = New System.Windows.Forms.Padding(2)
        Me.ncoleg.Name = "ncoleg"
        Me.ncoleg.Size = New System.Drawing.Size(41, 13)
        Me.ncoleg.TabIndex = 74
        Me.ncoleg.Text = "Sanlucar"
        Me.ncoleg.Visible = False
        '
        'nombre
        '
        Me.nombre.Location = New System.Drawing.Point(99, 7)
        Me.nombre.Margin = New System.Windows.Forms.Padding(2)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(41, 13)
        Me.nombre.TabIndex = 75
        Me.nombre.Text = "Sanlucar"
        Me.nombre.Visible = False
        '
        'cifcoleg
        '
        Me.cifcoleg.Location = New System.Drawing.Point(156, 7)
        Me.cifcoleg.Margin = New System.Windows.Forms.Padding(2)
        Me.cifcoleg.Name = "cifcoleg"
        Me.cifcoleg.Size = New System.Drawing.Size(41, 13)
        Me.cifcoleg.TabIndex = 76
        Me.cifcoleg.Text = "Sanlucar"
        Me.cifcoleg.Visible = False
        '
        'BuscaColegiados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 448)
        Me.Controls.Add(Me.cifcoleg)
        Me.Controls.Add(Me.nombre)
        Me.Controls.Add(Me.ncoleg)
        Me.Controls.Add(Me.lbldeleg)
        Me.Controls.Add(Me.lbldniper)
        Me.Controls.Add(Me.BtnNuevoReg)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "BuscaColegiados"
        Me.Text = "BuscaColegiados"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents BtnNuevoReg As CTSkinet.CTSkinetButton
    Friend WithEvents lbldeleg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbldniper As Label
    Friend WithEvents ncoleg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nombre As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cifcoleg As DevExpress.XtraEditors.LabelControl
End Class
End Namespace

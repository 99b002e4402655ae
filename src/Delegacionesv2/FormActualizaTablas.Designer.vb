Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormActualizaTablas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormActualizaTablas))
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.lbldniper = New System.Windows.Forms.Label()
        Me.LblNRegistros = New System.Windows.Forms.Label()
        Me.LblNombre = New System.Windows.Forms.Label()
        Me.LblNombreTabla = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New CTSkinet.CTSkinetProgressBar()
        Me.CtSkinetButton1 = New CTSkinet.CTSkinetButton()
        Me.BtnCerrarForm = New System.Windows.Forms.PictureBox()
        CType(Me.BtnCerrarForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(64, 269)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(768, 23)
        Me.ProgressBar2.TabIndex = 14
        '
        'lbldniper
        '
        Me.lbldniper.AutoSize = True
        Me.lbldniper.Location = New System.Drawing.Point(857, 459)
        Me.lbldniper.Name = "lbldniper"
        Me.lbldniper.Size = New System.Drawing.Size(0, 13)
        Me.lbldniper.TabIndex = 13
        Me.lbldniper.Visible = False
        '
        'LblNRegistros
        '
        Me.LblNRegistros.AutoSize = True
        Me.LblNRegistros.Location = New System.Drawing.Point(427, 239)
        Me.LblNRegistros.Name = "LblNRegistros"
        Me.LblNRegistros.Size = New System.Drawing.Size(39, 13)
        Me.LblNRegistros.TabIndex = 12
        Me.LblNRegistros.Text = "Label1"
        Me.LblNRegistros.Visible = False
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.Location = New System.Drawing.Point(173, 91)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(39, 13)
        Me.LblNombre.TabIndex = 11
        Me.LblNombre.Text = "Label1"
        Me.LblNombre.Visible = False
        '
        'LblNombreTabla
        '
        Me.LblNombreTabla.AutoSize = True
        Me.LblNombreTabla.Location = New System.Drawing.Point(61, 92)
        Me.LblNombreTabla.Name = "LblNombreTabla"
        Me.LblNombreTabla.Size = New System.Drawing.Size(104, 13)
        Me.LblNombreTabla.TabIndex = 10
        Me.LblNombreTabla.Text = "Actualizando Tabla.:"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(61, 171)
        Me.ProgressBar1.MainColor = System.Drawing.SystemColors.ControlLight
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.ProgressBarColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ProgressBar1.Size = New System.Drawing.Size(771, 23)
        Me.ProgressBar1.TabIndex = 9
        Me.ProgressBar1.Text = "CtSkinetProgressBar1"
        Me.ProgressBar1.Value = 0
        Me.ProgressBar1.ValueMax = 100
        Me.ProgressBar1.Visible = False
        '
        'CtSkinetButton1
        '
        Me.CtSkinetButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CtSkinetButton1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CtSkinetButton1.FlatAppearance.BorderSize = 0
        Me.CtSkinetButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CtSkinetButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtSkinetButton1.ForeColor = System.Drawing.SystemColors.Window
        Me.CtSkinetButton1.Location = New System.Drawing.Point(366, 48)
        Me.CtSkinetButton1.MainColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CtSkinetButton1.Name = "CtSkinetButton1"
        Me.CtSkinetButton1.Size = New System.Drawing.Size(150, 35)
        Me.CtSkinetButton1.TabIndex = 8
        Me.CtSkinetButton1.Text = "Actualizar Tablas"
        Me.CtSkinetButton1.UseVisualStyleBackColor = False
        '
        'BtnCerrarForm
        '
        Me.BtnCerrarForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCerrarForm.Image = CType(resources.GetObject("BtnCerrarForm.Image"), System.Drawing.Image)
        Me.BtnCerrarForm.Location = New System.Drawing.Point(895, 24)
        Me.BtnCerrarForm.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCerrarForm.Name = "BtnCerrarForm"
        Me.BtnCerrarForm.Size = New System.Drawing.Size(16, 16)
        Me.BtnCerrarForm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BtnCerrarForm.TabIndex = 15
        Me.BtnCerrarForm.TabStop = False
        '
        'FormActualizaTablas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 520)
        Me.Controls.Add(Me.BtnCerrarForm)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.lbldniper)
        Me.Controls.Add(Me.LblNRegistros)
        Me.Controls.Add(Me.LblNombre)
        Me.Controls.Add(Me.LblNombreTabla)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CtSkinetButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormActualizaTablas"
        Me.Text = "FormActualizaTablas"
        CType(Me.BtnCerrarForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents lbldniper As System.Windows.Forms.Label
    Friend WithEvents LblNRegistros As System.Windows.Forms.Label
    Friend WithEvents LblNombre As System.Windows.Forms.Label
    Friend WithEvents LblNombreTabla As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As CTSkinet.CTSkinetProgressBar
    Friend WithEvents CtSkinetButton1 As CTSkinet.CTSkinetButton
    Friend WithEvents BtnCerrarForm As System.Windows.Forms.PictureBox
End Class
End Namespace

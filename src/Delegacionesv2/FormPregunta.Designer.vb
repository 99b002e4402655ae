Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPregunta
    Inherits System.Windows.Forms.Form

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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ButtonSi = New CTSkinet.CTSkinetButton()
        Me.ButtonNo = New CTSkinet.CTSkinetButton()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(12, 18)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(384, 20)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.TabStop = False
        '
        'ButtonSi
        '
        Me.ButtonSi.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ButtonSi.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ButtonSi.FlatAppearance.BorderSize = 0
        Me.ButtonSi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSi.ForeColor = System.Drawing.SystemColors.Window
        Me.ButtonSi.Location = New System.Drawing.Point(413, 125)
        Me.ButtonSi.MainColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.ButtonSi.Name = "ButtonSi"
        Me.ButtonSi.Size = New System.Drawing.Size(75, 35)
        Me.ButtonSi.TabIndex = 8
        Me.ButtonSi.Text = "Si"
        Me.ButtonSi.UseVisualStyleBackColor = False
        '
        'ButtonNo
        '
        Me.ButtonNo.BackColor = System.Drawing.Color.Red
        Me.ButtonNo.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.ButtonNo.FlatAppearance.BorderSize = 0
        Me.ButtonNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNo.ForeColor = System.Drawing.SystemColors.Window
        Me.ButtonNo.Location = New System.Drawing.Point(516, 125)
        Me.ButtonNo.MainColor = System.Drawing.Color.Red
        Me.ButtonNo.Name = "ButtonNo"
        Me.ButtonNo.Size = New System.Drawing.Size(75, 35)
        Me.ButtonNo.TabIndex = 9
        Me.ButtonNo.Text = "No"
        Me.ButtonNo.UseVisualStyleBackColor = False
        '
        'FormPregunta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 172)
        Me.Controls.Add(Me.ButtonNo)
        Me.Controls.Add(Me.ButtonSi)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "FormPregunta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormPregunta"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents ButtonSi As CTSkinet.CTSkinetButton
    Friend WithEvents ButtonNo As CTSkinet.CTSkinetButton
End Class
End Namespace

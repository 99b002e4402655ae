Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormbusquedaNIE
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
        Me.lblper = New DevExpress.XtraEditors.LabelControl()
        Me.lbldniper = New DevExpress.XtraEditors.LabelControl()
        Me.lbldeleg = New DevExpress.XtraEditors.LabelControl()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblper
        '
        Me.lblper.Location = New System.Drawing.Point(121, 123)
        Me.lblper.Margin = New System.Windows.Forms.Padding(2)
        Me.lblper.Name = "lblper"
        Me.lblper.Size = New System.Drawing.Size(66, 13)
        Me.lblper.TabIndex = 57
        Me.lblper.Text = "LabelControl2"
        Me.lblper.Visible = False
        '
        'lbldniper
        '
        Me.lbldniper.Location = New System.Drawing.Point(199, 110)
        Me.lbldniper.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldniper.Name = "lbldniper"
        Me.lbldniper.Size = New System.Drawing.Size(66, 13)
        Me.lbldniper.TabIndex = 56
        Me.lbldniper.Text = "LabelControl2"
        Me.lbldniper.Visible = False
        '
        'lbldeleg
        '
        Me.lbldeleg.Location = New System.Drawing.Point(19, 110)
        Me.lbldeleg.Margin = New System.Windows.Forms.Padding(2)
        Me.lbldeleg.Name = "lbldeleg"
        Me.lbldeleg.Size = New System.Drawing.Size(66, 13)
        Me.lbldeleg.TabIndex = 55
        Me.lbldeleg.Text = "LabelControl2"
        Me.lbldeleg.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(102, 27)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(146, 20)
        Me.TextBox1.TabIndex = 52
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(52, 29)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "NIE"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(123, 80)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 24)
        Me.Button1.TabIndex = 54
        Me.Button1.Text = "Buscar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormbusquedaNIE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(301, 184)
        Me.Controls.Add(Me.lblper)
        Me.Controls.Add(Me.lbldniper)
        Me.Controls.Add(Me.lbldeleg)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "FormbusquedaNIE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormbusquedaNIE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblper As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbldniper As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbldeleg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
End Namespace

Namespace Delegacionesv2
''' <summary>
''' A panel that shows a PDF: pdfViewer1 fills it, and callers load and print through it.
''' </summary>
Public Class Visor
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents pdfViewer1 As New DevExpress.XtraPdfViewer.PdfViewer With {.Dock = DockStyle.Fill, .Name = "pdfViewer1"}

    Public Sub New()
        Me.Controls.Add(Me.pdfViewer1)
    End Sub

    Public Sub LoadDocument(ByVal stream As System.IO.Stream)
        Me.pdfViewer1.LoadDocument(stream)
    End Sub
End Class
End Namespace

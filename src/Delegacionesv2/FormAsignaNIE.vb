' Declares part of a form class deriving from Formbase: five public string fields that any caller
' can read or assign directly, and one private string field, with no logic of its own.
Imports CTSkinet
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports itextsharp.text.pdf
Imports itextsharp.text
Imports VintaSoft.Twain
Imports VintaSoft.Twain.ComponentModel
Imports VintaSoft.Imaging
Imports VintaSoft.Twain.Wizard
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Security.Permissions
Imports DevExpress.XtraPdfViewer
Imports DevExpress.Pdf
Imports System.Data.Common
Imports System.Data.Sql
Imports DevExpress.XtraSplashScreen
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports ABCpdf
Imports System.Web.Services
Imports System.Web.Services.Protocols


Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormAsignaNIE
    Inherits Delegacionesv2.Formbase

    'Required by the Windows Form Designer

    Public dni1, dni2, decla, otros, sentencia As String

    ''' <summary>
    ''' Only code in this class's partial declarations can reach this field, and it holds Nothing
    ''' until something assigns it.
    ''' </summary>
    Private xResultado As String

End Class
End Namespace

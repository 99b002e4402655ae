' Declares this part of the partial form class FormAsignaNIEBusqueda, which inherits Formbase: the
' labels, text boxes, combo box, grid, tab page and DevExpress editors the form holds, plus public
' string fields and a DataSet that other code can read or assign. Because the class is partial,
' every member here is shared with its other parts, including the private ones.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPdfViewer
Imports Vintasoft.Twain
Imports Vintasoft.Twain.TwainConstants
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports ABCpdf

Namespace Delegacionesv2
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormAsignaNIEBusqueda
    Inherits Formbase

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control visible across the assembly. WithEvents lets methods attach with
    ''' Handles clauses, and assigning another control to a field moves those handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtmovil As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtfijo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtprovi As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtpobla As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtdomicilio As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblnombre As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtnombre1 As System.Windows.Forms.TextBox
    Friend WithEvents txtape2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtape1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CBpartido As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' numeronie and Numeroant are Labels, so the numbers shown in them are display text that the
    ''' user cannot edit.
    ''' </summary>
    Friend WithEvents numeronie As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Numeroant As System.Windows.Forms.Label
    ''' <summary>
    ''' txtfecha is a plain TextBox, so nothing here enforces a date format on what is typed.
    ''' </summary>
    Friend WithEvents txtfecha As System.Windows.Forms.TextBox
    Friend WithEvents txtRegistro As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents situ As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents CtSkinetButtonRound1 As CTSkinet.CTSkinetButtonRound
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextObservaPDF As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextObservaINT As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' The door, floor, stair, letter and street-number parts of the address are separate
    ''' TextBoxes, each holding its own free text.
    ''' </summary>
    Friend WithEvents TXTPuerta As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TXTPiso As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TXTEscalera As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TXTLetra As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TXTnumcalle As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label

    ''' <summary>
    ''' Like the other public strings, this stays Nothing until assigned. Concatenating it with
    ''' &amp; treats Nothing as an empty string.
    ''' </summary>
    Public fechaejecanterior As String
#Region "Declaraciones"

    Public dni1 As String
    Public dni2 As String
    Public decla As String
    Public otros As String
    Public sentencia As String
    ''' <summary>
    ''' Private, so only members of this class, in any of its partial parts, can read or set it.
    ''' </summary>
    Private xResultado As String
    Public cambiados As String
    ''' <summary>
    ''' Public DataSet field that stays Nothing until some code assigns an instance, so it must be
    ''' checked before its tables are read.
    ''' </summary>
    Public datos As DataSet
#End Region

End Class
End Namespace

' Creates three empty public DataTables and an empty string shared with other code of this form,
' plus the designer constructor and disposal.
Imports System.Data.SqlClient

Namespace Delegacionesv2
Partial Public Class FormAsignaNIEBusqueda
    Inherits Formbase

    Public dtfamiliares As New DataTable
    Public dtpareja As New DataTable
    Public dtrepresentante As New DataTable
    Public modificados As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar clase de forma de reemplazar a Dispose
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on explicit disposal, not from the finalizer; the
        ' base call below runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace

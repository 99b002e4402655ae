Namespace Delegacionesv2
''' <summary>
''' The local lookup tables (DataLocal.Designer.vb holds FPARTIDO's and Fprestaciones' columns).
''' </summary>
Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet

    Public ReadOnly Property FPARTIDO As New FPARTIDODataTable()
    Public ReadOnly Property Fprestaciones As New FprestacionesDataTable()
    Public ReadOnly Property FTipoVia As New FTipoViaDataTable()
    Public ReadOnly Property TDNI As New TDNIDataTable()
    Public ReadOnly Property FREGIMENECO As New FREGIMENECODataTable()
    Public ReadOnly Property FECIVIL As New FECIVILDataTable()
    Public ReadOnly Property FPAIS_ISO As New FPAIS_ISODataTable()

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataLocal"
        Me.Tables.AddRange(New Global.System.Data.DataTable() {Me.FPARTIDO, Me.Fprestaciones, Me.FTipoVia, Me.TDNI, Me.FREGIMENECO, Me.FECIVIL, Me.FPAIS_ISO})
    End Sub

    Partial Public Class FPARTIDODataTable
        Public Event FPARTIDORowChanging As FPARTIDORowChangeEventHandler
        Public Event FPARTIDORowChanged As FPARTIDORowChangeEventHandler
        Public Event FPARTIDORowDeleting As FPARTIDORowChangeEventHandler
        Public Event FPARTIDORowDeleted As FPARTIDORowChangeEventHandler

        Public Sub New()
            MyBase.New()
            Me.TableName = "FPARTIDO"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
    End Class

    Public Class FPARTIDORow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class FprestacionesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Delegate Sub FPARTIDORowChangeEventHandler(ByVal sender As Object, ByVal e As FPARTIDORowChangeEvent)

    Public Delegate Sub FprestacionesRowChangeEventHandler(ByVal sender As Object, ByVal e As FprestacionesRowChangeEvent)

    Public Class FPARTIDORowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Property Row As FPARTIDORow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FPARTIDORow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    Public Class FprestacionesRowChangeEvent
        Inherits Global.System.EventArgs

        Public ReadOnly Property Row As FprestacionesRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As FprestacionesRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub
    End Class

    ''' <summary>
    ''' A lookup table of the local database: the columns that the combo boxes bind by name.
    ''' </summary>
    Public MustInherit Class LookupDataTable
        Inherits Global.System.Data.DataTable

        Protected Sub New(ByVal nombre As String, ByVal ParamArray columnas() As String)
            MyBase.New(nombre)
            For Each columna As String In columnas
                Me.Columns.Add(columna, If(columna = "CLAVEUNICA", GetType(Integer), GetType(String)))
            Next
        End Sub
    End Class

    Public Class FTipoViaDataTable
        Inherits LookupDataTable
        Public Sub New()
            MyBase.New("FTipoVia", "CLAVEUNICA", "Abreviatura", "CODIGO", "NOMBRE")
        End Sub
    End Class

    Public Class TDNIDataTable
        Inherits LookupDataTable
        Public Sub New()
            MyBase.New("TDNI", "CLAVEUNICA", "CODIGO", "TEXTO")
        End Sub
    End Class

    Public Class FREGIMENECODataTable
        Inherits LookupDataTable
        Public Sub New()
            MyBase.New("FREGIMENECO", "CLAVEUNICA", "CODIGO", "TEXTO")
        End Sub
    End Class

    Public Class FECIVILDataTable
        Inherits LookupDataTable
        Public Sub New()
            MyBase.New("FECIVIL", "CLAVEUNICA", "CODIGO", "TEXTO")
        End Sub
    End Class

    Public Class FPAIS_ISODataTable
        Inherits LookupDataTable
        Public Sub New()
            MyBase.New("FPAIS_ISO", "Codigo", "NombrePais")
        End Sub
    End Class
End Class

''' <summary>
''' FormAsignaNIE's second data set for the countries list: the same local FPAIS_ISO table.
''' </summary>
Public Class DelegacionesDataSet
    Inherits DataLocal
End Class
End Namespace

Namespace Delegacionesv2.DataLocalTableAdapters
''' <summary>
''' Fills a table of DataLocal from the local database (My.Settings.DelegacionesConnectionString).
''' </summary>
Public MustInherit Class LookupTableAdapter
    Inherits Global.System.ComponentModel.Component

    Public Property ClearBeforeFill As Boolean = True

    Protected Function Llenar(ByVal tabla As Global.System.Data.DataTable, ByVal sql As String) As Integer
        If Me.ClearBeforeFill Then
            tabla.Clear()
        End If
        Dim connection As New Global.System.Data.OleDb.OleDbConnection(My.Settings.DelegacionesConnectionString)
        Dim adapter As New Global.System.Data.OleDb.OleDbDataAdapter(New Global.System.Data.OleDb.OleDbCommand(sql, connection))
        Return adapter.Fill(tabla)
    End Function
End Class

Public Class FprestacionesTableAdapter
    Inherits LookupTableAdapter
    Public Function Fill(ByVal dataTable As DataLocal.FprestacionesDataTable) As Integer
        Return Llenar(dataTable, "SELECT CLAVEUNICA, CODIGO, NOMBRE FROM Fprestaciones")
    End Function
End Class

Public Class FTipoViaTableAdapter
    Inherits LookupTableAdapter
    Public Function Fill(ByVal dataTable As DataLocal.FTipoViaDataTable) As Integer
        Return Llenar(dataTable, "SELECT CLAVEUNICA, Abreviatura, CODIGO, NOMBRE FROM FTipoVia")
    End Function
End Class

Public Class TDNITableAdapter
    Inherits LookupTableAdapter
    Public Function Fill(ByVal dataTable As DataLocal.TDNIDataTable) As Integer
        Return Llenar(dataTable, "SELECT CLAVEUNICA, CODIGO, TEXTO FROM TDNI")
    End Function

    Public Function FillBy(ByVal dataTable As DataLocal.TDNIDataTable) As Integer
        Return Me.Fill(dataTable)
    End Function
End Class

Public Class FREGIMENECOTableAdapter
    Inherits LookupTableAdapter
    Public Function Fill(ByVal dataTable As DataLocal.FREGIMENECODataTable) As Integer
        Return Llenar(dataTable, "SELECT CLAVEUNICA, CODIGO, TEXTO FROM FREGIMENECO")
    End Function
End Class

Public Class FECIVILTableAdapter
    Inherits LookupTableAdapter
    Public Function Fill(ByVal dataTable As DataLocal.FECIVILDataTable) As Integer
        Return Llenar(dataTable, "SELECT CLAVEUNICA, CODIGO, TEXTO FROM FECIVIL")
    End Function
End Class

Public Class FPAIS_ISOTableAdapter
    Inherits LookupTableAdapter
    Public Function Fill(ByVal dataTable As DataLocal.FPAIS_ISODataTable) As Integer
        Return Llenar(dataTable, "SELECT Codigo, NombrePais FROM FPAIS_ISO")
    End Function
End Class
End Namespace

Namespace Delegacionesv2.DelegacionesDataSetTableAdapters
Public Class FPAIS_ISOTableAdapter
    Inherits DataLocalTableAdapters.FPAIS_ISOTableAdapter
End Class
End Namespace

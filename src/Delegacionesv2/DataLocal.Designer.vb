Option Strict Off
Option Explicit On

Namespace Delegacionesv2
Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FPARTIDODataTable
        Inherits Global.System.Data.TypedTableBase(Of FPARTIDORow)
        
        Private columnCLAVEUNICA As Global.System.Data.DataColumn
        
        Private columnCODIGO As Global.System.Data.DataColumn
        
        Private columnNOMBRE As Global.System.Data.DataColumn
        
        Private columnNUMEROGUAR As Global.System.Data.DataColumn
        
        Private columnPAGAGUARDI As Global.System.Data.DataColumn
        
        Private columnPROCEDIM As Global.System.Data.DataColumn
        
        Private columnGENERAFESTIVOS As Global.System.Data.DataColumn
        
        Private columnDELEGACION As Global.System.Data.DataColumn
        
        Private columnNUMEROGUARSAB As Global.System.Data.DataColumn
        
        Private columnNUMEROGUARDOM As Global.System.Data.DataColumn
        
        Private columnPARTIDORECOGE As Global.System.Data.DataColumn
        
        Private columnUSALISTAPARTIDO As Global.System.Data.DataColumn
        
        Private columnGUARDIASDOB As Global.System.Data.DataColumn
        
        Private columnCENTROS As Global.System.Data.DataColumn
        
        Private columnPARTIDOSI As Global.System.Data.DataColumn
        
        Private columnTratarSecuenciaListaGuardia As Global.System.Data.DataColumn
        
        Private columnSecundaria As Global.System.Data.DataColumn
        
        Private columnSEDEGENERALISTA As Global.System.Data.DataColumn
        
        Private columnPENITENCIARIO As Global.System.Data.DataColumn
        
        Private columnCOORDINADOR As Global.System.Data.DataColumn
        
        Private columnDIA1 As Global.System.Data.DataColumn
        
        Private columnDIA2 As Global.System.Data.DataColumn
        
        Private columnDIA3 As Global.System.Data.DataColumn
        
        Private columnDIA4 As Global.System.Data.DataColumn
        
        Private columnDIA5 As Global.System.Data.DataColumn
        
        Private columnDIA6 As Global.System.Data.DataColumn
        
        Private columnDIA7 As Global.System.Data.DataColumn
        
        Private columnPROCEDIMN As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCLAVEUNICA = MyBase.Columns("CLAVEUNICA")
            Me.columnCODIGO = MyBase.Columns("CODIGO")
            Me.columnNOMBRE = MyBase.Columns("NOMBRE")
            Me.columnNUMEROGUAR = MyBase.Columns("NUMEROGUAR")
            Me.columnPAGAGUARDI = MyBase.Columns("PAGAGUARDI")
            Me.columnPROCEDIM = MyBase.Columns("PROCEDIM")
            Me.columnGENERAFESTIVOS = MyBase.Columns("GENERAFESTIVOS")
            Me.columnDELEGACION = MyBase.Columns("DELEGACION")
            Me.columnNUMEROGUARSAB = MyBase.Columns("NUMEROGUARSAB")
            Me.columnNUMEROGUARDOM = MyBase.Columns("NUMEROGUARDOM")
            Me.columnPARTIDORECOGE = MyBase.Columns("PARTIDORECOGE")
            Me.columnUSALISTAPARTIDO = MyBase.Columns("USALISTAPARTIDO")
            Me.columnGUARDIASDOB = MyBase.Columns("GUARDIASDOB")
            Me.columnCENTROS = MyBase.Columns("CENTROS")
            Me.columnPARTIDOSI = MyBase.Columns("PARTIDOSI")
            Me.columnTratarSecuenciaListaGuardia = MyBase.Columns("TratarSecuenciaListaGuardia")
            Me.columnSecundaria = MyBase.Columns("Secundaria")
            Me.columnSEDEGENERALISTA = MyBase.Columns("SEDEGENERALISTA")
            Me.columnPENITENCIARIO = MyBase.Columns("PENITENCIARIO")
            Me.columnCOORDINADOR = MyBase.Columns("COORDINADOR")
            Me.columnDIA1 = MyBase.Columns("DIA1")
            Me.columnDIA2 = MyBase.Columns("DIA2")
            Me.columnDIA3 = MyBase.Columns("DIA3")
            Me.columnDIA4 = MyBase.Columns("DIA4")
            Me.columnDIA5 = MyBase.Columns("DIA5")
            Me.columnDIA6 = MyBase.Columns("DIA6")
            Me.columnDIA7 = MyBase.Columns("DIA7")
            Me.columnPROCEDIMN = MyBase.Columns("PROCEDIMN")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCLAVEUNICA = New Global.System.Data.DataColumn("CLAVEUNICA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCLAVEUNICA)
            Me.columnCODIGO = New Global.System.Data.DataColumn("CODIGO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODIGO)
            Me.columnNOMBRE = New Global.System.Data.DataColumn("NOMBRE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBRE)
            Me.columnNUMEROGUAR = New Global.System.Data.DataColumn("NUMEROGUAR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMEROGUAR)
            Me.columnPAGAGUARDI = New Global.System.Data.DataColumn("PAGAGUARDI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAGAGUARDI)
            Me.columnPROCEDIM = New Global.System.Data.DataColumn("PROCEDIM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROCEDIM)
            Me.columnGENERAFESTIVOS = New Global.System.Data.DataColumn("GENERAFESTIVOS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGENERAFESTIVOS)
            Me.columnDELEGACION = New Global.System.Data.DataColumn("DELEGACION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDELEGACION)
            Me.columnNUMEROGUARSAB = New Global.System.Data.DataColumn("NUMEROGUARSAB", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMEROGUARSAB)
            Me.columnNUMEROGUARDOM = New Global.System.Data.DataColumn("NUMEROGUARDOM", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMEROGUARDOM)
            Me.columnPARTIDORECOGE = New Global.System.Data.DataColumn("PARTIDORECOGE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARTIDORECOGE)
            Me.columnUSALISTAPARTIDO = New Global.System.Data.DataColumn("USALISTAPARTIDO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSALISTAPARTIDO)
            Me.columnGUARDIASDOB = New Global.System.Data.DataColumn("GUARDIASDOB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGUARDIASDOB)
            Me.columnCENTROS = New Global.System.Data.DataColumn("CENTROS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCENTROS)
            Me.columnPARTIDOSI = New Global.System.Data.DataColumn("PARTIDOSI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARTIDOSI)
            Me.columnTratarSecuenciaListaGuardia = New Global.System.Data.DataColumn("TratarSecuenciaListaGuardia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTratarSecuenciaListaGuardia)
            Me.columnSecundaria = New Global.System.Data.DataColumn("Secundaria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecundaria)
            Me.columnSEDEGENERALISTA = New Global.System.Data.DataColumn("SEDEGENERALISTA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSEDEGENERALISTA)
            Me.columnPENITENCIARIO = New Global.System.Data.DataColumn("PENITENCIARIO", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPENITENCIARIO)
            Me.columnCOORDINADOR = New Global.System.Data.DataColumn("COORDINADOR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDINADOR)
            Me.columnDIA1 = New Global.System.Data.DataColumn("DIA1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA1)
            Me.columnDIA2 = New Global.System.Data.DataColumn("DIA2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA2)
            Me.columnDIA3 = New Global.System.Data.DataColumn("DIA3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA3)
            Me.columnDIA4 = New Global.System.Data.DataColumn("DIA4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA4)
            Me.columnDIA5 = New Global.System.Data.DataColumn("DIA5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA5)
            Me.columnDIA6 = New Global.System.Data.DataColumn("DIA6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA6)
            Me.columnDIA7 = New Global.System.Data.DataColumn("DIA7", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA7)
            Me.columnPROCEDIMN = New Global.System.Data.DataColumn("PROCEDIMN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROCEDIMN)
            Me.columnCLAVEUNICA.AutoIncrement = true
            Me.columnCLAVEUNICA.AutoIncrementSeed = -1
            Me.columnCLAVEUNICA.AutoIncrementStep = -1
            Me.columnCODIGO.MaxLength = 5
            Me.columnNOMBRE.MaxLength = 40
            Me.columnPAGAGUARDI.MaxLength = 1
            Me.columnPROCEDIM.MaxLength = 4
            Me.columnGENERAFESTIVOS.MaxLength = 1
            Me.columnPARTIDORECOGE.MaxLength = 5
            Me.columnUSALISTAPARTIDO.MaxLength = 5
            Me.columnGUARDIASDOB.MaxLength = 1
            Me.columnCENTROS.MaxLength = 8
            Me.columnPARTIDOSI.MaxLength = 44
            Me.columnTratarSecuenciaListaGuardia.MaxLength = 1
            Me.columnSecundaria.MaxLength = 1
            Me.columnPROCEDIMN.MaxLength = 4
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewFPARTIDORow() As FPARTIDORow
            Return CType(Me.NewRow,FPARTIDORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FPARTIDORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FPARTIDORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FPARTIDORowChangedEvent) Is Nothing) Then
                RaiseEvent FPARTIDORowChanged(Me, New FPARTIDORowChangeEvent(CType(e.Row,FPARTIDORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FPARTIDORowChangingEvent) Is Nothing) Then
                RaiseEvent FPARTIDORowChanging(Me, New FPARTIDORowChangeEvent(CType(e.Row,FPARTIDORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FPARTIDORowDeletedEvent) Is Nothing) Then
                RaiseEvent FPARTIDORowDeleted(Me, New FPARTIDORowChangeEvent(CType(e.Row,FPARTIDORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FPARTIDORowDeletingEvent) Is Nothing) Then
                RaiseEvent FPARTIDORowDeleting(Me, New FPARTIDORowChangeEvent(CType(e.Row,FPARTIDORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveFPARTIDORow(ByVal row As FPARTIDORow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataLocal = New DataLocal()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FPARTIDODataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FprestacionesDataTable
        Inherits Global.System.Data.TypedTableBase(Of FprestacionesRow)
        
        Private columnCLAVEUNICA As Global.System.Data.DataColumn
        
        Private columnCODIGO As Global.System.Data.DataColumn
        
        Private columnNOMBRE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Fprestaciones"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CLAVEUNICAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCLAVEUNICA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CODIGOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODIGO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NOMBREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMBRE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FprestacionesRow
            Get
                Return CType(Me.Rows(index),FprestacionesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event FprestacionesRowChanging As FprestacionesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event FprestacionesRowChanged As FprestacionesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event FprestacionesRowDeleting As FprestacionesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event FprestacionesRowDeleted As FprestacionesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddFprestacionesRow(ByVal row As FprestacionesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddFprestacionesRow(ByVal CODIGO As String, ByVal NOMBRE As String) As FprestacionesRow
            Dim rowFprestacionesRow As FprestacionesRow = CType(Me.NewRow,FprestacionesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, CODIGO, NOMBRE}
            rowFprestacionesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFprestacionesRow)
            Return rowFprestacionesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FprestacionesDataTable = CType(MyBase.Clone,FprestacionesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FprestacionesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCLAVEUNICA = MyBase.Columns("CLAVEUNICA")
            Me.columnCODIGO = MyBase.Columns("CODIGO")
            Me.columnNOMBRE = MyBase.Columns("NOMBRE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCLAVEUNICA = New Global.System.Data.DataColumn("CLAVEUNICA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCLAVEUNICA)
            Me.columnCODIGO = New Global.System.Data.DataColumn("CODIGO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODIGO)
            Me.columnNOMBRE = New Global.System.Data.DataColumn("NOMBRE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBRE)
            Me.columnCLAVEUNICA.AutoIncrement = true
            Me.columnCLAVEUNICA.AutoIncrementSeed = -1
            Me.columnCLAVEUNICA.AutoIncrementStep = -1
            Me.columnCODIGO.MaxLength = 2
            Me.columnNOMBRE.MaxLength = 70
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewFprestacionesRow() As FprestacionesRow
            Return CType(Me.NewRow,FprestacionesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FprestacionesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FprestacionesRow)
        End Function
        
    End Class
    
End Class
End Namespace

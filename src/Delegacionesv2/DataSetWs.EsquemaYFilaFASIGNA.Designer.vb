Namespace Delegacionesv2
Partial Public Class DataSetWs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FASIGNADataTable
        Inherits Global.System.Data.TypedTableBase(Of FASIGNARow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSetWs = New DataSetWs()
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
            attribute2.FixedValue = "FASIGNADataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Partial Class FASIGNARow
        Inherits Global.System.Data.DataRow
        
        Private tableFASIGNA As FASIGNADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFASIGNA = CType(Me.Table,FASIGNADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CLAVEUNICA() As Integer
            Get
                Return CType(Me(Me.tableFASIGNA.CLAVEUNICAColumn),Integer)
            End Get
            Set
                Me(Me.tableFASIGNA.CLAVEUNICAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NUMERO() As Integer
            Get
                Return CType(Me(Me.tableFASIGNA.NUMEROColumn),Integer)
            End Get
            Set
                Me(Me.tableFASIGNA.NUMEROColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FECHAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHA' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PARTIDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.PARTIDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PARTIDO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.PARTIDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MATERIA() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.MATERIAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MATERIA' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.MATERIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TRIBUNAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.TRIBUNALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TRIBUNAL' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.TRIBUNALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NUMEROPROC() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.NUMEROPROCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NUMEROPROC' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.NUMEROPROCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LETRADO1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.LETRADO1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'LETRADO1' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.LETRADO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LETRADO2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.LETRADO2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'LETRADO2' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.LETRADO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CODIGOPROC() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.CODIGOPROCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CODIGOPROC' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.CODIGOPROCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PROCEDIMIE() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.PROCEDIMIEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PROCEDIMIE' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.PROCEDIMIEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CONTRARIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.CONTRARIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONTRARIO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.CONTRARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOD() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDODColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOD' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOCP() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOCPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOCP' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOCPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DEFENDIDOP() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.DEFENDIDOPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DEFENDIDOP' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.DEFENDIDOPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property PENASOLICI() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.PENASOLICIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PENASOLICI' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.PENASOLICIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TRASPASADO() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.TRASPASADOColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TRASPASADO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.TRASPASADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA_ENT() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FECHA_ENTColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHA_ENT' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FECHA_ENTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property REGISTRO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.REGISTROColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'REGISTRO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.REGISTROColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CIVILPENAL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.CIVILPENALColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CIVILPENAL' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.CIVILPENALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property VIOLENCIA() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.VIOLENCIAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VIOLENCIA' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.VIOLENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OBSERVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.OBSERVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'OBSERVA' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.OBSERVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property SITUACION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.SITUACIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SITUACION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.SITUACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHASITUACION() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FECHASITUACIONColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHASITUACION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FECHASITUACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHADESIGNA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FECHADESIGNAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHADESIGNA' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FECHADESIGNAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHAEXPORTAJUNTA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FECHAEXPORTAJUNTAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHAEXPORTAJUNTA' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FECHAEXPORTAJUNTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ARCHIVADO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.ARCHIVADOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ARCHIVADO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.ARCHIVADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHAIMPORTACIONJUNTA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FECHAIMPORTACIONJUNTAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHAIMPORTACIONJUNTA' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FECHAIMPORTACIONJUNTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property APROBADO() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.APROBADOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'APROBADO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.APROBADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property RESOLUCION() As String
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.RESOLUCIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESOLUCION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.RESOLUCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHARESOLUCION() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.FECHARESOLUCIONColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHARESOLUCION' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.FECHARESOLUCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LISTADO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFASIGNA.LISTADOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'LISTADO' de la tabla 'FASIGNA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFASIGNA.LISTADOColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace

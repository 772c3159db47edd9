Option Strict Off
Option Explicit On

Partial Public Class DSGenral2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EvalProveedorDataTable
        Inherits Global.System.Data.TypedTableBase(Of EvalProveedorRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnEvaluadoPor As Global.System.Data.DataColumn
        
        Private columnPeriodo As Global.System.Data.DataColumn
        
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnFechaProx As Global.System.Data.DataColumn
        
        Private columnIdProveedor As Global.System.Data.DataColumn
        
        Private columnProveedor As Global.System.Data.DataColumn
        
        Private columnCalif1 As Global.System.Data.DataColumn
        
        Private columnCalif2 As Global.System.Data.DataColumn
        
        Private columnCalif3 As Global.System.Data.DataColumn
        
        Private columnCalif4 As Global.System.Data.DataColumn
        
        Private columnCalif5 As Global.System.Data.DataColumn
        
        Private columnCalif6 As Global.System.Data.DataColumn
        
        Private columnCalif7 As Global.System.Data.DataColumn
        
        Private columnCalif8 As Global.System.Data.DataColumn
        
        Private columnCalif9 As Global.System.Data.DataColumn
        
        Private columnCalif10 As Global.System.Data.DataColumn
        
        Private columnCalif11 As Global.System.Data.DataColumn
        
        Private columnCalFinal As Global.System.Data.DataColumn
        
        Private columnObs1 As Global.System.Data.DataColumn
        
        Private columnObs2 As Global.System.Data.DataColumn
        
        Private columnObs3 As Global.System.Data.DataColumn
        
        Private columnObs4 As Global.System.Data.DataColumn
        
        Private columnObs5 As Global.System.Data.DataColumn
        
        Private columnObs6 As Global.System.Data.DataColumn
        
        Private columnObs7 As Global.System.Data.DataColumn
        
        Private columnObs8 As Global.System.Data.DataColumn
        
        Private columnObs9 As Global.System.Data.DataColumn
        
        Private columnObs10 As Global.System.Data.DataColumn
        
        Private columnObs11 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EvalProveedorRowDeleted As EvalProveedorRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddEvalProveedorRow(ByVal row As EvalProveedorRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddEvalProveedorRow(ByVal EvaluadoPor As String, ByVal Periodo As String, ByVal Fecha As Date, ByVal FechaProx As Date, ByVal IdProveedor As Integer, ByVal Proveedor As String, ByVal Calif1 As Integer, ByVal Calif2 As Integer, ByVal Calif3 As Integer, ByVal Calif4 As Integer, ByVal Calif5 As Integer, ByVal Calif6 As Integer, ByVal Calif7 As Integer, ByVal Calif8 As Integer, ByVal Calif9 As Integer, ByVal Calif10 As Integer, ByVal Calif11 As Integer, ByVal CalFinal As Double, ByVal Obs1 As String, ByVal Obs2 As String, ByVal Obs3 As String, ByVal Obs4 As String, ByVal Obs5 As String, ByVal Obs6 As String, ByVal Obs7 As String, ByVal Obs8 As String, ByVal Obs9 As String, ByVal Obs10 As String, ByVal Obs11 As String) As EvalProveedorRow
            Dim rowEvalProveedorRow As EvalProveedorRow = CType(Me.NewRow,EvalProveedorRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, EvaluadoPor, Periodo, Fecha, FechaProx, IdProveedor, Proveedor, Calif1, Calif2, Calif3, Calif4, Calif5, Calif6, Calif7, Calif8, Calif9, Calif10, Calif11, CalFinal, Obs1, Obs2, Obs3, Obs4, Obs5, Obs6, Obs7, Obs8, Obs9, Obs10, Obs11}
            rowEvalProveedorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEvalProveedorRow)
            Return rowEvalProveedorRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindById(ByVal Id As Integer) As EvalProveedorRow
            Return CType(Me.Rows.Find(New Object() {Id}),EvalProveedorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EvalProveedorDataTable = CType(MyBase.Clone,EvalProveedorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EvalProveedorDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnEvaluadoPor = MyBase.Columns("EvaluadoPor")
            Me.columnPeriodo = MyBase.Columns("Periodo")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnFechaProx = MyBase.Columns("FechaProx")
            Me.columnIdProveedor = MyBase.Columns("IdProveedor")
            Me.columnProveedor = MyBase.Columns("Proveedor")
            Me.columnCalif1 = MyBase.Columns("Calif1")
            Me.columnCalif2 = MyBase.Columns("Calif2")
            Me.columnCalif3 = MyBase.Columns("Calif3")
            Me.columnCalif4 = MyBase.Columns("Calif4")
            Me.columnCalif5 = MyBase.Columns("Calif5")
            Me.columnCalif6 = MyBase.Columns("Calif6")
            Me.columnCalif7 = MyBase.Columns("Calif7")
            Me.columnCalif8 = MyBase.Columns("Calif8")
            Me.columnCalif9 = MyBase.Columns("Calif9")
            Me.columnCalif10 = MyBase.Columns("Calif10")
            Me.columnCalif11 = MyBase.Columns("Calif11")
            Me.columnCalFinal = MyBase.Columns("CalFinal")
            Me.columnObs1 = MyBase.Columns("Obs1")
            Me.columnObs2 = MyBase.Columns("Obs2")
            Me.columnObs3 = MyBase.Columns("Obs3")
            Me.columnObs4 = MyBase.Columns("Obs4")
            Me.columnObs5 = MyBase.Columns("Obs5")
            Me.columnObs6 = MyBase.Columns("Obs6")
            Me.columnObs7 = MyBase.Columns("Obs7")
            Me.columnObs8 = MyBase.Columns("Obs8")
            Me.columnObs9 = MyBase.Columns("Obs9")
            Me.columnObs10 = MyBase.Columns("Obs10")
            Me.columnObs11 = MyBase.Columns("Obs11")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnEvaluadoPor = New Global.System.Data.DataColumn("EvaluadoPor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEvaluadoPor)
            Me.columnPeriodo = New Global.System.Data.DataColumn("Periodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodo)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnFechaProx = New Global.System.Data.DataColumn("FechaProx", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaProx)
            Me.columnIdProveedor = New Global.System.Data.DataColumn("IdProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdProveedor)
            Me.columnProveedor = New Global.System.Data.DataColumn("Proveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProveedor)
            Me.columnCalif1 = New Global.System.Data.DataColumn("Calif1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif1)
            Me.columnCalif2 = New Global.System.Data.DataColumn("Calif2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif2)
            Me.columnCalif3 = New Global.System.Data.DataColumn("Calif3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif3)
            Me.columnCalif4 = New Global.System.Data.DataColumn("Calif4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif4)
            Me.columnCalif5 = New Global.System.Data.DataColumn("Calif5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif5)
            Me.columnCalif6 = New Global.System.Data.DataColumn("Calif6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif6)
            Me.columnCalif7 = New Global.System.Data.DataColumn("Calif7", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif7)
            Me.columnCalif8 = New Global.System.Data.DataColumn("Calif8", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif8)
            Me.columnCalif9 = New Global.System.Data.DataColumn("Calif9", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif9)
            Me.columnCalif10 = New Global.System.Data.DataColumn("Calif10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif10)
            Me.columnCalif11 = New Global.System.Data.DataColumn("Calif11", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalif11)
            Me.columnCalFinal = New Global.System.Data.DataColumn("CalFinal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalFinal)
            Me.columnObs1 = New Global.System.Data.DataColumn("Obs1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs1)
            Me.columnObs2 = New Global.System.Data.DataColumn("Obs2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs2)
            Me.columnObs3 = New Global.System.Data.DataColumn("Obs3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs3)
            Me.columnObs4 = New Global.System.Data.DataColumn("Obs4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs4)
            Me.columnObs5 = New Global.System.Data.DataColumn("Obs5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs5)
            Me.columnObs6 = New Global.System.Data.DataColumn("Obs6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs6)
            Me.columnObs7 = New Global.System.Data.DataColumn("Obs7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs7)
            Me.columnObs8 = New Global.System.Data.DataColumn("Obs8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs8)
            Me.columnObs9 = New Global.System.Data.DataColumn("Obs9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs9)
            Me.columnObs10 = New Global.System.Data.DataColumn("Obs10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs10)
            Me.columnObs11 = New Global.System.Data.DataColumn("Obs11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObs11)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.ReadOnly = true
            Me.columnId.Unique = true
            Me.columnEvaluadoPor.MaxLength = 200
            Me.columnPeriodo.MaxLength = 150
            Me.columnProveedor.MaxLength = 250
            Me.columnObs1.MaxLength = 200
            Me.columnObs2.MaxLength = 200
            Me.columnObs3.MaxLength = 200
            Me.columnObs4.MaxLength = 200
            Me.columnObs5.MaxLength = 200
            Me.columnObs6.MaxLength = 200
            Me.columnObs7.MaxLength = 200
            Me.columnObs8.MaxLength = 200
            Me.columnObs9.MaxLength = 200
            Me.columnObs10.MaxLength = 200
            Me.columnObs11.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewEvalProveedorRow() As EvalProveedorRow
            Return CType(Me.NewRow,EvalProveedorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EvalProveedorRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EvalProveedorRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EvalProveedorRowChangedEvent) Is Nothing) Then
                RaiseEvent EvalProveedorRowChanged(Me, New EvalProveedorRowChangeEvent(CType(e.Row,EvalProveedorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EvalProveedorRowChangingEvent) Is Nothing) Then
                RaiseEvent EvalProveedorRowChanging(Me, New EvalProveedorRowChangeEvent(CType(e.Row,EvalProveedorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EvalProveedorRowDeletedEvent) Is Nothing) Then
                RaiseEvent EvalProveedorRowDeleted(Me, New EvalProveedorRowChangeEvent(CType(e.Row,EvalProveedorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EvalProveedorRowDeletingEvent) Is Nothing) Then
                RaiseEvent EvalProveedorRowDeleting(Me, New EvalProveedorRowChangeEvent(CType(e.Row,EvalProveedorRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveEvalProveedorRow(ByVal row As EvalProveedorRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSGenral2 = New DSGenral2()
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
            attribute2.FixedValue = "EvalProveedorDataTable"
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
    Partial Public Class ReqRow
        Inherits Global.System.Data.DataRow
        
        Private tableReq As ReqDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReq = CType(Me.Table,ReqDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Id() As Integer
            Get
                Return CType(Me(Me.tableReq.IdColumn),Integer)
            End Get
            Set
                Me(Me.tableReq.IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Capturo() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.CapturoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Capturo' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.CapturoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NoReq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableReq.NoReqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoReq' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.NoReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.EstatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estatus' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.EstatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableReq.FechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fecha' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Proveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.ProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Proveedor' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.ProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Solicitante() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.SolicitanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Solicitante' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.SolicitanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Depto() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.DeptoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Depto' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.DeptoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property TipoReq() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.TipoReqColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoReq' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.TipoReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CargoA() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.CargoAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CargoA' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.CargoAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property POCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.POClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POCliente' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.POClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prioridad() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.PrioridadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Prioridad' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.PrioridadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property NoOC() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.NoOCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoOC' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.NoOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property FechaOC() As String
            Get
                Try 
                    Return CType(Me(Me.tableReq.FechaOCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaOC' in table 'Req' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReq.FechaOCColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

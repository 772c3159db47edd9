Option Strict Off
Option Explicit On

'The parts of the typed DataSet DSGenral2 that DSGenral2.Designer.vb refers to and does not hold.
Partial Public Class DSGenral2

    ''' <summary>
    ''' Shared signature for the three EvalProveedor table events below. The sender is the object
    ''' that raises the event, and e bundles the affected EvalProveedorRow with the DataRowAction,
    ''' as built by the EvalProveedorRowChangeEvent constructor further down.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub EvalProveedorRowChangeEventHandler(ByVal sender As Object, ByVal e As EvalProveedorRowChangeEvent)

    Partial Public Class EvalProveedorDataTable
        
        ''' <summary>
        ''' A handler must match the delegate above and take (Object, EvalProveedorRowChangeEvent).
        ''' Handlers attach with AddHandler or WithEvents. When no handler is attached, a VB
        ''' RaiseEvent on this event does nothing.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EvalProveedorRowChanging As EvalProveedorRowChangeEventHandler
        
        ''' <summary>
        ''' This event uses the same delegate as the other two, so one handler method with that
        ''' signature can be attached to all three.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EvalProveedorRowChanged As EvalProveedorRowChangeEventHandler
        
        ''' <summary>
        ''' Because the three events share one delegate, another event of this kind can be declared
        ''' without a new delegate type.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event EvalProveedorRowDeleting As EvalProveedorRowChangeEventHandler
    End Class

    '''<summary>
    '''Represents strongly named DataTable class.
    '''</summary>
    Partial Public Class ReqDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReqRow)
        
        ''' <summary>
        ''' Fourteen private DataColumn fields follow, one per column of the table. Each is read
        ''' only through its matching Column property. That property returns the field itself rather
        ''' than looking the column up by name, so it yields Nothing until the field has been set.
        ''' </summary>
        Private columnId As Global.System.Data.DataColumn
        
        Private columnCapturo As Global.System.Data.DataColumn
        
        Private columnNoReq As Global.System.Data.DataColumn
        
        Private columnEstatus As Global.System.Data.DataColumn
        
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnProveedor As Global.System.Data.DataColumn
        
        Private columnSolicitante As Global.System.Data.DataColumn
        
        Private columnDepto As Global.System.Data.DataColumn
        
        Private columnTipoReq As Global.System.Data.DataColumn
        
        Private columnCargoA As Global.System.Data.DataColumn
        
        Private columnPOCliente As Global.System.Data.DataColumn
        
        Private columnPrioridad As Global.System.Data.DataColumn
        
        Private columnNoOC As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Last of the column fields. A column added to this table needs a field here and a
        ''' matching read-only property below, in the same pairing.
        ''' </summary>
        Private columnFechaOC As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The Column properties are read-only and hand back the stored DataColumn. Callers can
        ''' pass it to DataRow indexers, sorting or binding without repeating the column name as a
        ''' string. DebuggerNonUserCode makes the debugger step over these getters under Just My
        ''' Code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                ' DataColumn is a class, so each call returns the same column object. Setting
                ' Caption or AllowDBNull on the result changes the column inside the table.
                Return Me.columnId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CapturoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapturo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NoReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoReq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EstatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SolicitanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSolicitante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DeptoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDepto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TipoReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoReq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CargoAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCargoA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property POClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PrioridadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrioridad
            End Get
        End Property
        
        ''' <summary>
        ''' Like every getter here, this one has no side effects, so reading it repeatedly in a loop
        ''' costs only a field read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NoOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoOC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property FechaOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaOC
            End Get
        End Property
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EvalProveedorRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Declared Friend, so code outside this assembly cannot build rows directly. DataRow has
        ''' no public constructor and takes its column layout from the DataRowBuilder, which the
        ''' owning DataTable supplies when a row is created through NewRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' Passing rb to DataRow is what ties the new row to its table's columns. Without this
            ' call the row could not be constructed.
            MyBase.New(rb)
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class EvalProveedorRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the event refers to, kept as given to the constructor. EvalProveedorRow is a
        ''' class, so later edits to that row show through this field.
        ''' </summary>
        Private eventRow As EvalProveedorRow
        
        ''' <summary>
        ''' DataRowAction is a flags enumeration, so the stored value can be a single action such as
        ''' Add, Change or Delete, or a combination of them.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Neither argument is checked, so a Nothing row or any DataRowAction value is stored as
        ''' passed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As EvalProveedorRow, ByVal action As Global.System.Data.DataRowAction)
            ' EventArgs offers only a parameterless constructor, so this call runs just the base
            ' initialization before the two fields are filled.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
    End Class
End Class

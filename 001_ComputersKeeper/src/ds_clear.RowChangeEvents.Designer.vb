Partial Public Class ds_clear
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Each delegate keeps the usual sender-plus-arguments event shape but takes the matching typed
    ''' arguments class. A handler therefore reads e.Row as the typed row without a cast. The sender
    ''' arrives as Object and must be cast by any handler that needs the raising object.
    ''' </summary>
    Public Delegate Sub tblTypeOutlayRowChangeEventHandler(ByVal sender As Object, ByVal e As tblTypeOutlayRowChangeEvent)
    
    Public Delegate Sub tblEdizmRowChangeEventHandler(ByVal sender As Object, ByVal e As tblEdizmRowChangeEvent)
    
    ''' <summary>
    ''' The delegate and the arguments class share the table prefix; a handler for one table cannot
    ''' be attached where another table's delegate type is expected, because the argument types
    ''' differ.
    ''' </summary>
    Public Delegate Sub tblSprTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprTypeRowChangeEvent)
    
    Public Delegate Sub tblSprModelRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprModelRowChangeEvent)
    
    Public Delegate Sub tblSprProgrammsRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprProgrammsRowChangeEvent)
    
    Public Delegate Sub tblSprFirmRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprFirmRowChangeEvent)
    
    Public Delegate Sub tblSprDopRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprDopRowChangeEvent)
    
    Public Delegate Sub tblSprDepotRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprDepotRowChangeEvent)
    
    Public Delegate Sub tblSprPlacingRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprPlacingRowChangeEvent)
    
    Public Delegate Sub tblSprCorpRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprCorpRowChangeEvent)
    
    Public Delegate Sub tblSprDriverRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprDriverRowChangeEvent)
    
    Public Delegate Sub tblSprLiquidateRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprLiquidateRowChangeEvent)
    
    Public Delegate Sub tblSprSupplierRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprSupplierRowChangeEvent)
    
    Public Delegate Sub tblSprServiceRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprServiceRowChangeEvent)
    
    Public Delegate Sub tblSprStateRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprStateRowChangeEvent)
    
    Public Delegate Sub tblModelOutlayRowChangeEventHandler(ByVal sender As Object, ByVal e As tblModelOutlayRowChangeEvent)
    
    Public Delegate Sub tblDomainRowChangeEventHandler(ByVal sender As Object, ByVal e As tblDomainRowChangeEvent)
    
    ''' <summary>
    ''' GeneratedCode marks the class as tool-produced, and code analysis can treat it differently
    ''' from hand-written code. Rules that skip generated code will not report on these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblTypeOutlayRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and the action are assigned only in the constructor and are exposed through
        ''' ReadOnly properties. So every handler attached to one raising of the event sees the same
        ''' pair, and no handler can swap the row seen by the next.
        ''' </summary>
        Private eventRow As tblTypeOutlayRow
        
        ''' <summary>
        ''' Action tells the handler which operation raised the event, for example Add, Change or
        ''' Delete. This lets one handler serve several kinds of change. DataRowAction is declared
        ''' as a flags enumeration, so code that must accept combined bits should test with And
        ''' rather than plain equality.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' With Just My Code on, DebuggerNonUserCode makes the debugger step over these members, so
        ''' stepping into an event raise lands in the handler rather than in this constructor or the
        ''' property getters.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblTypeOutlayRow, ByVal action As Global.System.Data.DataRowAction)
            ' The EventArgs base takes no parameters and adds no state here, so all data of these
            ' arguments lives in the two private fields.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblTypeOutlayRow
            Get
                ' Returns the same stored reference on each call, so repeated reads of e.Row in
                ' one handler refer to one row.
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action fixed at construction; it does not change however often it is
                ' read.
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprTypeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprTypeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprTypeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprTypeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprModelRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprModelRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprModelRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprModelRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprProgrammsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprProgrammsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprProgrammsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprProgrammsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprFirmRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprFirmRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprFirmRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprFirmRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprDopRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprDopRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprDopRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprDopRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprDepotRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprDepotRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprDepotRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprDepotRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprPlacingRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprPlacingRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprPlacingRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprPlacingRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprCorpRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprCorpRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprCorpRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprCorpRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprDriverRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprDriverRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprDriverRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprDriverRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprLiquidateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprLiquidateRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprLiquidateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprLiquidateRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprSupplierRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprSupplierRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprSupplierRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprSupplierRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprServiceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprServiceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprServiceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprServiceRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSprStateRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblSprStateRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprStateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprStateRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class tblModelOutlayRowChangeEvent
        Inherits Global.System.EventArgs
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblModelOutlayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblModelOutlayRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

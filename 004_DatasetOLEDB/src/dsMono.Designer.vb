Option Strict Off
Option Explicit On

Partial Public Class dsMono
    Inherits Global.System.Data.DataSet
    
    Partial Public Class statusDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnStatusID As Global.System.Data.DataColumn
        
        Private columnDescripcionStat As Global.System.Data.DataColumn
        
        Public Event statusRowChanging As statusRowChangeEventHandler
        
        Public Event statusRowChanged As statusRowChangeEventHandler
        
        Public Event statusRowDeleting As statusRowChangeEventHandler
        
        Public Event statusRowDeleted As statusRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatusID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescripcionStatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescripcionStat
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class statusRow
        Inherits Global.System.Data.DataRow
        
        Private tablestatus As statusDataTable
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class statusRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As statusRow
        
        Private eventAction As Global.System.Data.DataRowAction
    End Class
End Class

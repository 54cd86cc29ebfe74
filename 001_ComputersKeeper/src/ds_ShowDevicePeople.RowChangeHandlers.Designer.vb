Partial Public Class ds_ShowDevicePeople
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub tblDeviceRowChangeEventHandler(ByVal sender As Object, ByVal e As tblDeviceRowChangeEvent)
    
    Public Delegate Sub tblSiteRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSiteRowChangeEvent)
    
    Public Delegate Sub tblSprFirmRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprFirmRowChangeEvent)
    
    Public Delegate Sub tblSprPeopleRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprPeopleRowChangeEvent)
    
    Public Delegate Sub tblSprShopRowChangeEventHandler(ByVal sender As Object, ByVal e As tblSprShopRowChangeEvent)
    
    Partial Public Class tblSprShopRowChangeEvent
        Inherits Global.System.EventArgs
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblSprShopRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblSprShopRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

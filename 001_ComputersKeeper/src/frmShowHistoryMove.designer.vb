Partial Class frmShowHistoryMove
    Inherits Computers_Keeper.parent

    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowHistoryMove))
        Me.odc = New System.Data.OleDb.OleDbConnection()
        Me.sdaHistory = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.sdaDepot = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.sdaPlace = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.sdaPeople = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.sdaFirm = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.sdaShop = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.sdaSite = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.sdaState = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.sdaPlacing = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.sdaSeleMove = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.Ds_showHistoryMove1 = New Computers_Keeper.ds_showHistoryMove()
        Me.Ds_ShowHistoryMoveSele1 = New Computers_Keeper.ds_ShowHistoryMoveSele()
        Me.lsv1 = New System.Windows.Forms.ListView()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.pct1 = New System.Windows.Forms.PictureBox()
        CType(Me.Ds_showHistoryMove1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ds_ShowHistoryMoveSele1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaHistory
        '
        Me.sdaHistory.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaHistory.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryMove")})
        Me.OleDbSelectCommand1.CommandText = "SELECT fldUser, fldKodMove, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop" & _
            ", fldKodSite, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing, fldKodDevice, fld" & _
            "Operator, fldNote, fldTypeMove, fldKodDevice1 FROM tblHistoryMove WHERE (fldKodDevice = ?)"
        Me.OleDbSelectCommand1.Connection = Me.odc
        Me.OleDbSelectCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'sdaDepot
        '
        Me.sdaDepot.SelectCommand = Me.OleDbSelectCommand2
        Me.sdaDepot.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprDepot")})
        Me.OleDbSelectCommand2.CommandText = "SELECT fldKodDepot, fldName, fldAdr, fldFio, fldOperator, fldNote FROM tblSprDepot WHERE (" & _
            "fldKodDepot = ?)"
        Me.OleDbSelectCommand2.Connection = Me.odc
        Me.OleDbSelectCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot")})
        '
        'sdaPlace
        '
        Me.sdaPlace.SelectCommand = Me.OleDbSelectCommand3
        Me.sdaPlace.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlace")})
        Me.OleDbSelectCommand3.CommandText = "SELECT fldKodFirm, fldKodPlace, fldKodShop, fldKodSite, fldKodPeople, fldName, fldNetName," & _
            " fldKodDomain, fldOperator, fldNote, fldIconPlace, fldHar, fldAdr FROM tblSprPlace WHERE (" & _
            "fldKodPlace = ?)"
        Me.OleDbSelectCommand3.Connection = Me.odc
        Me.OleDbSelectCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")})
        '
        'sdaPeople
        '
        Me.sdaPeople.SelectCommand = Me.OleDbSelectCommand4
        Me.sdaPeople.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPeople")})
        Me.OleDbSelectCommand4.CommandText = "SELECT fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldFio, fldTn, fldAdr, fldNetName" & _
            ", fldPhone, fldKodDomain, fldIco, fldOperator, fldNote, fldDol, fldKodPlace FROM tblSprPeo" & _
            "ple WHERE (fldKodPeople = ?)"
        Me.OleDbSelectCommand4.Connection = Me.odc
        Me.OleDbSelectCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")})
        '
        'sdaFirm
        '
        Me.sdaFirm.SelectCommand = Me.OleDbSelectCommand5
        Me.sdaFirm.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprFirm")})
        Me.OleDbSelectCommand5.CommandText = "SELECT fldKodFirm, fldName, fldAdr, fldPhone, fldEmail, fldNote, fldOperator, fldIconFirm " & _
            "FROM tblSprFirm WHERE (fldKodFirm = ?)"
        Me.OleDbSelectCommand5.Connection = Me.odc
        Me.OleDbSelectCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm")})
        '
        'sdaShop
        '
        Me.sdaShop.SelectCommand = Me.OleDbSelectCommand6
        Me.sdaShop.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprShop")})
        Me.OleDbSelectCommand6.CommandText = "SELECT fldKodShop, fldName, fldAdr, fldPhone, fldEmail, fldNote, fldKodFirm, fldOperator, " & _
            "fldIcoShop FROM tblSprShop WHERE (fldKodShop = ?)"
        Me.OleDbSelectCommand6.Connection = Me.odc
        Me.OleDbSelectCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop")})
        '
        'sdaSite
        '
        Me.sdaSite.SelectCommand = Me.OleDbSelectCommand7
        Me.sdaSite.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSite")})
        Me.OleDbSelectCommand7.CommandText = "SELECT fldKodSite, fldNameSite, fldAdr, fldPhone, fldEmail, fldKodBoss, fldOperator, fldNo" & _
            "te, fldIconSite, fldKodFirm, fldKodShop FROM tblSite WHERE (fldKodSite = ?)"
        Me.OleDbSelectCommand7.Connection = Me.odc
        Me.OleDbSelectCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite")})
        '
        'sdaState
        '
        Me.sdaState.SelectCommand = Me.OleDbSelectCommand8
        Me.sdaState.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprState")})
        Me.OleDbSelectCommand8.CommandText = "SELECT fldKodState, fldName, fldOperator, fldNote FROM tblSprState WHERE (fldKodState = ?)"
        Me.OleDbSelectCommand8.Connection = Me.odc
        Me.OleDbSelectCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodState")})
        '
        'sdaPlacing
        '
        Me.sdaPlacing.SelectCommand = Me.OleDbSelectCommand9
        Me.sdaPlacing.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprPlacing")})
        Me.OleDbSelectCommand9.CommandText = "SELECT fldKodPlacing, fldName, fldOperator, fldNote FROM tblSprPlacing WHERE (fldKodPlacin" & _
            "g = ?)"
        Me.OleDbSelectCommand9.Connection = Me.odc
        Me.OleDbSelectCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlacing")})
        '
        'sdaSeleMove
        '
        Me.sdaSeleMove.DeleteCommand = Me.OleDbDeleteCommand10
        Me.sdaSeleMove.SelectCommand = Me.OleDbSelectCommand10
        Me.sdaSeleMove.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryMove")})
        Me.OleDbSelectCommand10.CommandText = "SELECT fldKodMove, fldKodDepot, fldKodPlace, fldKodPeople, fldKodFirm, fldKodShop, fldKodS" & _
            "ite, fldDatePlacing, fldKodState, fldFioPlacing, fldKodPlacing, fldKodDevice, fldOperator," & _
            " fldNote, fldTypeMove, fldKodDevice1 FROM tblHistoryMove WHERE (fldKodMove = ?)"
        Me.OleDbSelectCommand10.Connection = Me.odc
        Me.OleDbSelectCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodMove", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodMove")})
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM tblHistoryMove WHERE (fldKodMove = ?)"
        Me.OleDbDeleteCommand10.Connection = Me.odc
        Me.OleDbDeleteCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodMove", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodMove", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Ds_showHistoryMove1
        '
        Me.Ds_showHistoryMove1.DataSetName = "ds_showHistoryMove"
        Me.Ds_showHistoryMove1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'Ds_ShowHistoryMoveSele1
        '
        Me.Ds_ShowHistoryMoveSele1.DataSetName = "ds_ShowHistoryMoveSele"
        Me.Ds_ShowHistoryMoveSele1.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'lsv1
        '
        Me.lsv1.ContextMenu = Me.ContextMenu1
        Me.lsv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(0, 0)
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(760, 300)
        Me.lsv1.TabIndex = 0
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Удалить отмеченные строки"
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Экспорт в Excel"
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(8, 8)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(16, 16)
        Me.pct1.TabIndex = 1
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'frmShowHistoryMove
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 300)
        Me.Controls.Add(Me.lsv1)
        Me.Controls.Add(Me.pct1)
        Me.Name = "frmShowHistoryMove"
        Me.Text = "История перемещений"
        CType(Me.Ds_showHistoryMove1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_ShowHistoryMoveSele1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class

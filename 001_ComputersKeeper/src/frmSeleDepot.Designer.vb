Option Explicit On
Option Strict On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeleDepot
    Inherits Computers_Keeper.parent

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sdaDepot As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents Ds_SeleDepot1 As Computers_Keeper.ds_SeleDepot
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSeleDepot))
        Me.sdaDepot = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.odc = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.Ds_SeleDepot1 = New Computers_Keeper.ds_SeleDepot
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.pct1 = New System.Windows.Forms.PictureBox
        CType(Me.Ds_SeleDepot1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sdaDepot
        '
        Me.sdaDepot.DeleteCommand = Me.OleDbDeleteCommand1
        Me.sdaDepot.InsertCommand = Me.OleDbInsertCommand1
        Me.sdaDepot.SelectCommand = Me.OleDbSelectCommand1
        Me.sdaDepot.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblSprDepot", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), New System.Data.Common.DataColumnMapping("fldName", "fldName"), New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr"), New System.Data.Common.DataColumnMapping("fldFio", "fldFio"), New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), New System.Data.Common.DataColumnMapping("fldNote", "fldNote")})})
        Me.sdaDepot.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM tblSprDepot WHERE (fldKodDepot = ?) AND (fldAdr = ? OR ? IS NULL AND " & _
            "fldAdr IS NULL) AND (fldFio = ? OR ? IS NULL AND fldFio IS NULL) AND (fldName = " & _
            "? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS" & _
            " NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.odc
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'odc
        '
        Me.odc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Compute" & _
            "rs Keeper.mdb;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System data" & _
            "base="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:" & _
            "Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk O" & _
            "ps=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";J" & _
            "et OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLED" & _
            "B:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=Fa" & _
            "lse;Jet OLEDB:SFP=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO tblSprDepot(fldKodDepot, fldName, fldAdr, fldFio, fldOperator, fldNote" & _
            ") VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.odc
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFio"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT fldKodDepot, fldName, fldAdr, fldFio, fldOperator, fldNote FROM tblSprDepo" & _
            "t ORDER BY fldName"
        Me.OleDbSelectCommand1.Connection = Me.odc
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE tblSprDepot SET fldKodDepot = ?, fldName = ?, fldAdr = ?, fldFio = ?, fldO" & _
            "perator = ?, fldNote = ? WHERE (fldKodDepot = ?) AND (fldAdr = ? OR ? IS NULL AN" & _
            "D fldAdr IS NULL) AND (fldFio = ? OR ? IS NULL AND fldFio IS NULL) AND (fldName " & _
            "= ? OR ? IS NULL AND fldName IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote " & _
            "IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.odc
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFio"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        '
        'Ds_SeleDepot1
        '
        Me.Ds_SeleDepot1.DataSetName = "ds_SeleDepot"
        Me.Ds_SeleDepot1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_SeleDepot1.Namespace = "http://www.tempuri.org/ds_SeleDepot.xsd"
        '
        'trv1
        '
        Me.trv1.ContextMenu = Me.ContextMenu1
        Me.trv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(322, 184)
        Me.trv1.TabIndex = 4
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Выбрать склад"
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Bitmap)
        Me.pct1.Location = New System.Drawing.Point(280, 136)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(24, 24)
        Me.pct1.TabIndex = 5
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'frmSeleDepot
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(322, 184)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pct1, Me.trv1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeleDepot"
        Me.Text = "Выбор склада"
        CType(Me.Ds_SeleDepot1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

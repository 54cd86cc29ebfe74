Partial Public Class frmArrival
	Inherits parent

#Region " Windows Form Designer generated code "
	Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents txtBillDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtGarDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtGarTo As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtDatePost As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtPayDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtWayBillDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtDatePlacing As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtMakeDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents txtLiquidate As System.Windows.Forms.DateTimePicker
	Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
	Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand16 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand16 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand16 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand21 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand20 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand20 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand20 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
#End Region

End Class

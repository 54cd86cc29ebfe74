' Clears the inventory database when the user confirms. The reference tables are emptied and each
' is reseeded with one blank row; the data tables are emptied according to nine linked check
' boxes. When the form is built, init_comp uses TypeOfVersion to choose OleDb ("0", Access-style
' DELETE) or SqlClient ("1", TRUNCATE TABLE). For each reference table it creates a key-filtered
' adapter with a command builder and fills the shared DataSet ds. The check box handlers keep the
' choices consistent before the button runs. btn1 then calls list_clear before data_clear, and
' both rely on the tables and adapters that init_comp prepared.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class frmClear
    ''' <summary>
    ''' s1 is the caption and s2 the text of the confirmation box in btn1_Click. Chr(13) carriage
    ''' returns split s2 into three lines: are you sure, the data cannot be restored, and make a
    ''' backup.
    ''' </summary>
    Dim s1 As String = "Внимание ..."
    Dim s2 As String = "Вы уверены?" + Chr(13) + "Восстановить данные будет невозможно!" + Chr(13) + "Сделайте резервную копию базы данных!"
    'соединение 1
    Dim cSQL As SqlConnection
    ''' <summary>
    ''' SqlClient adapters, one for each of the 17 reference tables. They are created only when
    ''' TypeOfVersion is "1" and are passed to update_table to write the reseeded blank rows.
    ''' </summary>
    Dim sdaSQLDomain As SqlDataAdapter
    Dim sdaSQLEdizm As SqlDataAdapter
    Dim sdaSQLModelOutlay As SqlDataAdapter
    Dim sdaSQLSprCorp As SqlDataAdapter
    Dim sdaSQLSprDepot As SqlDataAdapter
    Dim sdaSQLSprDriver As SqlDataAdapter
    Dim sdaSQLSprLiquidate As SqlDataAdapter
    Dim sdaSQLSprModel As SqlDataAdapter
    Dim sdaSQLSprPlacing As SqlDataAdapter
    Dim sdaSQLSprProgramms As SqlDataAdapter
    Dim sdaSQLSprService As SqlDataAdapter
    Dim sdaSQLSprState As SqlDataAdapter
    Dim sdaSQLSprSupplier As SqlDataAdapter
    Dim sdaSQLSprType As SqlDataAdapter
    Dim sdaSQLTypeOutlay As SqlDataAdapter
    Dim sdaSQLSprDop As SqlDataAdapter
    Dim sdaSQLSprFirm As SqlDataAdapter

    ''' <summary>
    ''' cb1 to cb17 pair with the SqlClient adapters above in declaration order. Each
    ''' SqlCommandBuilder derives insert, update and delete commands from its adapter's select
    ''' statement.
    ''' </summary>
    Dim cb1 As SqlCommandBuilder
    Dim cb2 As SqlCommandBuilder
    Dim cb3 As SqlCommandBuilder
    Dim cb4 As SqlCommandBuilder
    Dim cb5 As SqlCommandBuilder
    Dim cb6 As SqlCommandBuilder
    Dim cb7 As SqlCommandBuilder
    Dim cb8 As SqlCommandBuilder
    Dim cb9 As SqlCommandBuilder
    Dim cb10 As SqlCommandBuilder
    Dim cb11 As SqlCommandBuilder
    Dim cb12 As SqlCommandBuilder
    Dim cb13 As SqlCommandBuilder
    Dim cb14 As SqlCommandBuilder
    Dim cb15 As SqlCommandBuilder
    Dim cb16 As SqlCommandBuilder
    Dim cb17 As SqlCommandBuilder

    'соединение 0
    Dim c As OleDbConnection
    ''' <summary>
    ''' OleDb counterparts of the SqlClient adapters, created only when TypeOfVersion is "0". They
    ''' fill the same table names in ds, so only one provider's set populates it in a given run.
    ''' </summary>
    Dim sdaDomain As OleDbDataAdapter
    Dim sdaEdizm As OleDbDataAdapter
    Dim sdaModelOutlay As OleDbDataAdapter
    Dim sdaSprCorp As OleDbDataAdapter
    Dim sdaSprDepot As OleDbDataAdapter
    Dim sdaSprDriver As OleDbDataAdapter
    Dim sdaSprLiquidate As OleDbDataAdapter
    Dim sdaSprModel As OleDbDataAdapter
    Dim sdaSprPlacing As OleDbDataAdapter
    Dim sdaSprProgramms As OleDbDataAdapter
    Dim sdaSprService As OleDbDataAdapter
    Dim sdaSprState As OleDbDataAdapter
    Dim sdaSprSupplier As OleDbDataAdapter
    Dim sdaSprType As OleDbDataAdapter
    Dim sdaTypeOutlay As OleDbDataAdapter
    Dim sdaSprDop As OleDbDataAdapter
    Dim sdaSprFirm As OleDbDataAdapter

    ''' <summary>
    ''' c1 to c17 pair with the OleDb adapters in the same order as cb1 to cb17 pair with the
    ''' SqlClient ones.
    ''' </summary>
    Dim c1 As OleDbCommandBuilder
    Dim c2 As OleDbCommandBuilder
    Dim c3 As OleDbCommandBuilder
    Dim c4 As OleDbCommandBuilder
    Dim c5 As OleDbCommandBuilder
    Dim c6 As OleDbCommandBuilder
    Dim c7 As OleDbCommandBuilder
    Dim c8 As OleDbCommandBuilder
    Dim c9 As OleDbCommandBuilder
    Dim c10 As OleDbCommandBuilder
    Dim c11 As OleDbCommandBuilder
    Dim c12 As OleDbCommandBuilder
    Dim c13 As OleDbCommandBuilder
    Dim c14 As OleDbCommandBuilder
    Dim c15 As OleDbCommandBuilder
    Dim c16 As OleDbCommandBuilder
    Dim c17 As OleDbCommandBuilder

    ''' <summary>
    ''' Shared by both providers. It holds one DataTable per reference table, named after the
    ''' database table, and list_clear and data_clear look these up by name.
    ''' </summary>
    Dim ds As New DataSet

    ''' <summary>
    ''' InitializeComponent must run first, because init_comp sets check boxes that the designer
    ''' creates.
    ''' </summary>
    Sub New()
        InitializeComponent()
        init_comp()
    End Sub
    ''' <summary>
    ''' Sets the default choice of everything checked, then opens adapters for the active provider.
    ''' If TypeOfVersion is neither "0" nor "1", no table is filled into ds. The clear routines need
    ''' those tables, so they depend on one of the two branches having run.
    ''' </summary>
    Private Sub init_comp()

        ' Each assignment that actually changes a box's value raises its CheckedChanged handler.
        ' The cascades below can therefore already run during construction.
        ckb1.Checked = True
        ckb2.Checked = True
        ckb3.Checked = True
        ckb4.Checked = True
        ckb5.Checked = True
        ckb6.Checked = True
        ckb7.Checked = True
        ckb8.Checked = True
        ckb9.Checked = True

        ' The Access path. It uses connection string S_Con and the OleDb types; the SqlClient
        ' branch below repeats the same 17 tables with S_Con1.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            ' The filter on the literal 'xxx' limits Fill to rows whose key equals that literal.
            ' The table still gains every column, so it can act as a typed template for NewRow and
            ' as the source the adapter writes back from.
            sdaDomain = New OleDbDataAdapter("select * from tblDomain where fldKodDomain='xxx' ", c)
            ' The builder is attached before Fill. It reads the adapter's select statement to
            ' produce the commands that later send new rows to the database.
            c1 = New OleDbCommandBuilder(sdaDomain)
            sdaDomain.Fill(ds, "tblDomain")

            sdaEdizm = New OleDbDataAdapter("select * from tblEdizm where fldKodEdizm='xxx' ", c)
            c2 = New OleDbCommandBuilder(sdaEdizm)
            sdaEdizm.Fill(ds, "tblEdizm")

            sdaModelOutlay = New OleDbDataAdapter("select * from tblModelOutlay where fldKodModelOutlay='xxx' ", c)
            c3 = New OleDbCommandBuilder(sdaModelOutlay)
            sdaModelOutlay.Fill(ds, "tblModelOutlay")

            sdaSprCorp = New OleDbDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", c)
            c4 = New OleDbCommandBuilder(sdaSprCorp)
            sdaSprCorp.Fill(ds, "tblSprCorp")

            sdaSprDepot = New OleDbDataAdapter("select * from tblSprDepot where fldKodDepot='xxx' ", c)
            c5 = New OleDbCommandBuilder(sdaSprDepot)
            sdaSprDepot.Fill(ds, "tblSprDepot")

            sdaSprDriver = New OleDbDataAdapter("select * from tblSprDriver where fldKodDriver='xxx' ", c)
            c6 = New OleDbCommandBuilder(sdaSprDriver)
            sdaSprDriver.Fill(ds, "tblSprDriver")

            sdaSprLiquidate = New OleDbDataAdapter("select * from tblSprLiquidate where fldKodLiquidate='xxx' ", c)
            c7 = New OleDbCommandBuilder(sdaSprLiquidate)
            sdaSprLiquidate.Fill(ds, "tblSprLiquidate")

            sdaSprModel = New OleDbDataAdapter("select * from tblSprModel where fldKodModel='xxx' ", c)
            c8 = New OleDbCommandBuilder(sdaSprModel)
            sdaSprModel.Fill(ds, "tblSprModel")

            sdaSprPlacing = New OleDbDataAdapter("select * from tblSprPlacing where fldKodPlacing='xxx' ", c)
            c9 = New OleDbCommandBuilder(sdaSprPlacing)
            sdaSprPlacing.Fill(ds, "tblSprPlacing")

            sdaSprProgramms = New OleDbDataAdapter("select * from tblSprProgramms where fldKodProgramm='xxx' ", c)
            c10 = New OleDbCommandBuilder(sdaSprProgramms)
            sdaSprProgramms.Fill(ds, "tblSprProgramms")

            sdaSprService = New OleDbDataAdapter("select * from tblSprService where fldKodService='xxx' ", c)
            c11 = New OleDbCommandBuilder(sdaSprService)
            sdaSprService.Fill(ds, "tblSprService")

            sdaSprState = New OleDbDataAdapter("select * from tblSprState where fldKodState='xxx' ", c)
            c12 = New OleDbCommandBuilder(sdaSprState)
            sdaSprState.Fill(ds, "tblSprState")

            sdaSprSupplier = New OleDbDataAdapter("select * from tblSprSupplier where fldKodSupplier='xxx' ", c)
            c13 = New OleDbCommandBuilder(sdaSprSupplier)
            sdaSprSupplier.Fill(ds, "tblSprSupplier")

            sdaSprType = New OleDbDataAdapter("select * from tblSprType where fldKodType='xxx' ", c)
            c14 = New OleDbCommandBuilder(sdaSprType)
            sdaSprType.Fill(ds, "tblSprType")

            sdaTypeOutlay = New OleDbDataAdapter("select * from tblTypeOutlay where fldKodTypeOutlay='xxx' ", c)
            c15 = New OleDbCommandBuilder(sdaTypeOutlay)
            sdaTypeOutlay.Fill(ds, "tblTypeOutlay")

            sdaSprDop = New OleDbDataAdapter("select * from tblSprDop where fldKodAdd='xxx' ", c)
            c16 = New OleDbCommandBuilder(sdaSprDop)
            sdaSprDop.Fill(ds, "tblSprDop")

            sdaSprFirm = New OleDbDataAdapter("select * from tblSprFirm where fldKodFirm='xxx' ", c)
            c17 = New OleDbCommandBuilder(sdaSprFirm)
            sdaSprFirm.Fill(ds, "tblSprFirm")
        End If
        ' The same setup as the OleDb branch, with SqlConnection and SqlDataAdapter over the
        ' S_Con1 connection string.
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            sdaSQLDomain = New SqlDataAdapter("select * from tblDomain where fldKodDomain='xxx' ", cSQL)
            cb1 = New SqlCommandBuilder(sdaSQLDomain)
            sdaSQLDomain.Fill(ds, "tblDomain")

            sdaSQLEdizm = New SqlDataAdapter("select * from tblEdizm where fldKodEdizm='xxx' ", cSQL)
            cb2 = New SqlCommandBuilder(sdaSQLEdizm)
            sdaSQLEdizm.Fill(ds, "tblEdizm")

            sdaSQLModelOutlay = New SqlDataAdapter("select * from tblModelOutlay where fldKodModelOutlay='xxx' ", cSQL)
            cb3 = New SqlCommandBuilder(sdaSQLModelOutlay)
            sdaSQLModelOutlay.Fill(ds, "tblModelOutlay")

            sdaSQLSprCorp = New SqlDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", cSQL)
            cb4 = New SqlCommandBuilder(sdaSQLSprCorp)
            sdaSQLSprCorp.Fill(ds, "tblSprCorp")

            sdaSQLSprDepot = New SqlDataAdapter("select * from tblSprDepot where fldKodDepot='xxx' ", cSQL)
            cb5 = New SqlCommandBuilder(sdaSQLSprDepot)
            sdaSQLSprDepot.Fill(ds, "tblSprDepot")

            sdaSQLSprDriver = New SqlDataAdapter("select * from tblSprDriver where fldKodDriver='xxx' ", cSQL)
            cb6 = New SqlCommandBuilder(sdaSQLSprDriver)
            sdaSQLSprDriver.Fill(ds, "tblSprDriver")

            sdaSQLSprLiquidate = New SqlDataAdapter("select * from tblSprLiquidate where fldKodLiquidate='xxx' ", cSQL)
            cb7 = New SqlCommandBuilder(sdaSQLSprLiquidate)
            sdaSQLSprLiquidate.Fill(ds, "tblSprLiquidate")

            sdaSQLSprModel = New SqlDataAdapter("select * from tblSprModel where fldKodModel='xxx' ", cSQL)
            cb8 = New SqlCommandBuilder(sdaSQLSprModel)
            sdaSQLSprModel.Fill(ds, "tblSprModel")

            sdaSQLSprPlacing = New SqlDataAdapter("select * from tblSprPlacing where fldKodPlacing='xxx' ", cSQL)
            cb9 = New SqlCommandBuilder(sdaSQLSprPlacing)
            sdaSQLSprPlacing.Fill(ds, "tblSprPlacing")

            sdaSQLSprProgramms = New SqlDataAdapter("select * from tblSprProgramms where fldKodProgramm='xxx' ", cSQL)
            cb10 = New SqlCommandBuilder(sdaSQLSprProgramms)
            sdaSQLSprProgramms.Fill(ds, "tblSprProgramms")

            sdaSQLSprService = New SqlDataAdapter("select * from tblSprService where fldKodService='xxx' ", cSQL)
            cb11 = New SqlCommandBuilder(sdaSQLSprService)
            sdaSQLSprService.Fill(ds, "tblSprService")

            sdaSQLSprState = New SqlDataAdapter("select * from tblSprState where fldKodState='xxx' ", cSQL)
            cb12 = New SqlCommandBuilder(sdaSQLSprState)
            sdaSQLSprState.Fill(ds, "tblSprState")

            sdaSQLSprSupplier = New SqlDataAdapter("select * from tblSprSupplier where fldKodSupplier='xxx' ", cSQL)
            cb13 = New SqlCommandBuilder(sdaSQLSprSupplier)
            sdaSQLSprSupplier.Fill(ds, "tblSprSupplier")

            sdaSQLSprType = New SqlDataAdapter("select * from tblSprType where fldKodType='xxx' ", cSQL)
            cb14 = New SqlCommandBuilder(sdaSQLSprType)
            sdaSQLSprType.Fill(ds, "tblSprType")

            sdaSQLTypeOutlay = New SqlDataAdapter("select * from tblTypeOutlay where fldKodTypeOutlay='xxx' ", cSQL)
            cb15 = New SqlCommandBuilder(sdaSQLTypeOutlay)
            sdaSQLTypeOutlay.Fill(ds, "tblTypeOutlay")

            sdaSQLSprDop = New SqlDataAdapter("select * from tblSprDop where fldKodAdd='xxx' ", cSQL)
            cb16 = New SqlCommandBuilder(sdaSQLSprDop)
            sdaSQLSprDop.Fill(ds, "tblSprDop")

            sdaSQLSprFirm = New SqlDataAdapter("select * from tblSprFirm where fldKodFirm='xxx' ", cSQL)
            cb17 = New SqlCommandBuilder(sdaSQLSprFirm)
            sdaSQLSprFirm.Fill(ds, "tblSprFirm")
        End If
    End Sub

    ''' <summary>
    ''' ckb1 selects clearing the reference lists. When it is on, every other option is forced on
    ''' and locked, so the user cannot clear the lists while keeping data. When it is off, the
    ''' others are only unlocked and keep their current values.
    ''' </summary>
    Private Sub ckb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb1.CheckedChanged
        If ckb1.Checked = True Then
            ' Setting ckb2 here can fire ckb2's handler, which checks and re-enables ckb3 to ckb9.
            ' The Enabled = False lines that follow run after that cascade, so the boxes end up
            ' locked. Moving the disabling above this line would let ckb2's handler unlock them
            ' again.
            ckb2.Checked = True
            ckb2.Enabled = False
            ckb3.Checked = True
            ckb3.Enabled = False
            ckb4.Checked = True
            ckb4.Enabled = False
            ckb5.Checked = True
            ckb5.Enabled = False
            ckb6.Checked = True
            ckb6.Enabled = False
            ckb7.Enabled = False
            ckb7.Checked = True

            ckb8.Enabled = False
            ckb8.Checked = True
            ckb9.Enabled = False
            ckb9.Checked = True

        Else
            ' Only Enabled is restored; the boxes stay checked until the user changes them.
            ckb2.Enabled = True
            ckb3.Enabled = True
            ckb4.Enabled = True
            ckb5.Enabled = True
            ckb6.Enabled = True
            ckb7.Enabled = True

            ckb8.Enabled = True
            ckb9.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' ckb2 is the master switch for the data tables and gates data_clear in btn1_Click. Checking
    ''' it checks and enables ckb3 to ckb9. Unchecking it clears and disables them, so a detail box
    ''' can only be on while ckb2 is on.
    ''' </summary>
    Private Sub ckb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb2.CheckedChanged
        If ckb2.Checked = True Then
            ckb3.Checked = True
            ckb3.Enabled = True
            ckb4.Checked = True
            ckb4.Enabled = True
            ckb5.Checked = True
            ckb5.Enabled = True
            ckb6.Checked = True
            ckb6.Enabled = True
            ckb7.Checked = True
            ckb7.Enabled = True

            ckb8.Checked = True
            ckb8.Enabled = True
            ckb9.Checked = True
            ckb9.Enabled = True
        Else
            ' Unchecking each detail box here fires its own handler, but those handlers act only
            ' on a checked state, so this does not re-check ckb2.
            ckb3.Checked = False
            ckb3.Enabled = False
            ckb4.Checked = False
            ckb4.Enabled = False
            ckb5.Checked = False
            ckb5.Enabled = False
            ckb6.Checked = False
            ckb6.Enabled = False
            ckb7.Checked = False
            ckb7.Enabled = False

            ckb8.Checked = False
            ckb8.Enabled = False
            ckb9.Checked = False
            ckb9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps ckb2 on whenever a detail box is on. If ckb2 were off, checking it would run its
    ''' handler, which also checks ckb3 to ckb9. ckb4 to ckb7 and ckb8 follow the same rule.
    ''' </summary>
    Private Sub ckb3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb3.CheckedChanged
        If ckb3.Checked = True Then
            ckb2.Checked = True
        End If
    End Sub

    Private Sub ckb4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb4.CheckedChanged
        If ckb4.Checked = True Then
            ckb2.Checked = True
        End If
    End Sub

    Private Sub ckb5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb5.CheckedChanged
        If ckb5.Checked = True Then
            ckb2.Checked = True
        End If
    End Sub

    Private Sub ckb6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb6.CheckedChanged
        If ckb6.Checked = True Then
            ckb2.Checked = True
        End If
    End Sub

    Private Sub ckb7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb7.CheckedChanged
        If ckb7.Checked = True Then
            ckb2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless the user presses OK in the confirmation. It runs list_clear for ckb1 and
    ''' data_clear for ckb2. Because ckb1 forces ckb2 on, choosing ckb1 runs both routines.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        ' Critical is the icon flag added into one style value along with OkCancel.
        If MsgBox(s2, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, s1) = MsgBoxResult.Ok Then
            ' The wait cursor covers the table clearing, and the default cursor is restored only
            ' after both routines return.
            Me.Cursor = Cursors.WaitCursor
            ' Reference lists are cleared before data tables. In data_clear, tblSprFirm is handled
            ' separately: it is reseeded there and is not touched here.
            If ckb1.Checked = True Then list_clear()
            If ckb2.Checked = True Then data_clear()
            Me.Cursor = Cursors.Default
            ' The form closes after clearing; cancelling the prompt leaves it open with no
            ' changes.
            Me.Close()
        End If
    End Sub
    'Очищаются таблицы с номенклатурой
    Private Sub list_clear()

        ' Each table is emptied through tblCommand. Access SQL needs the "DELETE * FROM" form,
        ' while SQL Server uses TRUNCATE TABLE. The pair of If lines runs exactly one of them when
        ' TypeOfVersion is "0" or "1".
        If TypeOfVersion = "0" Then tblCommand("delete * from tblDomain")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblDomain")
        ' AcceptChanges marks any rows still held in the local table as unchanged. The row added
        ' next is then the only pending change the adapter could send.
        ds.Tables("tblDomain").AcceptChanges()
        ' A new row built from the filled table's schema becomes the single placeholder for
        ' tblDomain. add_tmp receives it with the key column name, and the text fields are set to
        ' EmptyString.
        Dim dr As DataRow = ds.Tables("tblDomain").NewRow
        add_tmp(dr, "fldKodDomain")
        dr("fldName") = EmptyString
        dr("fldAdmName") = EmptyString
        dr("fldContr") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblDomain", "fldKodDomain")
        ' Each provider calls update_table with its own adapter. The OleDb call passes an extra
        ' True before the final 1, so the two calls reach different signatures of update_table.
        If TypeOfVersion = "0" Then update_table(ds, sdaDomain, "tblDomain", "fldKodDomain", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLDomain, "tblDomain", "fldKodDomain", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblEdizm")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblEdizm")
        ds.Tables("tblEdizm").AcceptChanges()
        dr = ds.Tables("tblEdizm").NewRow
        add_tmp(dr, "fldKodEdizm")
        dr("fldName") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblEdizm", "fldKodEdizm")
        If TypeOfVersion = "0" Then update_table(ds, sdaEdizm, "tblEdizm", "fldKodEdizm", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLEdizm, "tblEdizm", "fldKodEdizm", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprDop")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprDop")
        ds.Tables("tblSprDop").AcceptChanges()
        dr = ds.Tables("tblSprDop").NewRow
        add_tmp(dr, "fldKodAdd")
        dr("fldNameDop") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprDop", "fldKodAdd")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprDop, "tblSprDop", "fldKodAdd", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprDop, "tblSprDop", "fldKodAdd", dr, 1)

        ' tblModelOutlay is emptied here without a placeholder row, even though init_comp filled
        ' its table into ds. tblSprCorp below is reseeded as usual.
        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblModelOutlay")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblModelOutlay")
        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprCorp")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprCorp")
        ds.Tables("tblSprCorp").AcceptChanges()
        dr = ds.Tables("tblSprCorp").NewRow
        add_tmp(dr, "fldKodCorp")
        dr("fldName") = EmptyString
        ' Unlike the other text fields, fldWww gets a single space rather than EmptyString.
        dr("fldWww") = " "
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprCorp", "fldKodCorp")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprCorp, "tblSprCorp", "fldKodCorp", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprCorp, "tblSprCorp", "fldKodCorp", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprDepot")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprDepot")
        ds.Tables("tblSprDepot").AcceptChanges()
        dr = ds.Tables("tblSprDepot").NewRow
        add_tmp(dr, "fldKodDepot")
        dr("fldName") = EmptyString
        dr("fldAdr") = EmptyString
        dr("fldFio") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprDepot", "fldKodDepot")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprDepot, "tblSprDepot", "fldKodDepot", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprDepot, "tblSprDepot", "fldKodDepot", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprDriver")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprDriver")
        ds.Tables("tblSprDriver").AcceptChanges()
        dr = ds.Tables("tblSprDriver").NewRow
        add_tmp(dr, "fldKodDriver")
        dr("fldName") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprDriver", "fldKodDriver")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprDriver, "tblSprDriver", "fldKodDriver", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprDriver, "tblSprDriver", "fldKodDriver", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprLiquidate")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprLiquidate")
        ds.Tables("tblSprLiquidate").AcceptChanges()
        dr = ds.Tables("tblSprLiquidate").NewRow
        add_tmp(dr, "fldKodLiquidate")
        dr("fldName") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprLiquidate", "fldKodLiquidate")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprLiquidate, "tblSprLiquidate", "fldKodLiquidate", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprLiquidate, "tblSprLiquidate", "fldKodLiquidate", dr, 1)

        ' tblSprModel is emptied without a placeholder, like tblModelOutlay. tblSprPlacing right
        ' after it is reseeded.
        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprModel")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprModel")
        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprPlacing")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprPlacing")
        ds.Tables("tblSprPlacing").AcceptChanges()
        dr = ds.Tables("tblSprPlacing").NewRow
        add_tmp(dr, "fldKodPlacing")
        dr("fldName") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprPlacing", "fldKodPlacing")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprPlacing, "tblSprPlacing", "fldKodPlacing", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprPlacing, "tblSprPlacing", "fldKodPlacing", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprProgramms")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprProgramms")
        ds.Tables("tblSprProgramms").AcceptChanges()
        dr = ds.Tables("tblSprProgramms").NewRow
        add_tmp(dr, "fldKodProgramm")
        dr("fldNameProg") = EmptyString
        dr("fldCorp") = EmptyString
        dr("fldKey") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprProgramms", "fldKodProgramm")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprProgramms, "tblSprProgramms", "fldKodProgramm", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprProgramms, "tblSprProgramms", "fldKodProgramm", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprService")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprService")
        ds.Tables("tblSprService").AcceptChanges()
        dr = ds.Tables("tblSprService").NewRow
        add_tmp(dr, "fldKodService")
        dr("fldNameService") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprService", "fldKodService")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprService, "tblSprService", "fldKodService", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprService, "tblSprService", "fldKodService", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprState")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprState")
        ds.Tables("tblSprState").AcceptChanges()
        dr = ds.Tables("tblSprState").NewRow
        add_tmp(dr, "fldKodState")
        dr("fldName") = EmptyString
        dr("fldNote") = EmptyString
        add_Row(ds, dr, "tblSprState", "fldKodState")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprState, "tblSprState", "fldKodState", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprState, "tblSprState", "fldKodState", dr, 1)

        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprSupplier")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprSupplier")
        ds.Tables("tblSprSupplier").AcceptChanges()
        ' tblSprSupplier has the widest placeholder: every listed column is set to EmptyString
        ' before the row is added.
        dr = ds.Tables("tblSprSupplier").NewRow
        add_tmp(dr, "fldKodSupplier")
        dr("fldName") = EmptyString
        dr("fldAdr") = EmptyString
        dr("fldUAdr") = EmptyString
        dr("fldPhone") = EmptyString
        dr("fldNote") = EmptyString
        dr("fldINN") = EmptyString
        dr("fldOKNX") = EmptyString
        dr("fldOKPO") = EmptyString
        dr("fldKpp") = EmptyString
        dr("fldBank") = EmptyString
        dr("fldBik") = EmptyString
        dr("fldRs") = EmptyString
        dr("fldKs") = EmptyString
        dr("fldEmailSu") = EmptyString
        dr("fldBux") = EmptyString
        dr("fldKodBoss") = EmptyString
        add_Row(ds, dr, "tblSprSupplier", "fldKodSupplier")
        If TypeOfVersion = "0" Then update_table(ds, sdaSprSupplier, "tblSprSupplier", "fldKodSupplier", dr, True, 1)
        If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprSupplier, "tblSprSupplier", "fldKodSupplier", dr, 1)

        ' The last two reference tables, tblSprType and tblTypeOutlay, are emptied with no
        ' placeholder. After list_clear, 13 of its 17 tables hold one blank row and these four are
        ' empty.
        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprType")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprType")
        If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblTypeOutlay")
        If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblTypeOutlay")
    End Sub
    'Очищаются таблицы с данными
    Private Sub data_clear()

        ' Each detail box empties its own group of tables independently. The groups run in box
        ' order, 3 to 9, and none of them reads ckb2 again.
        If ckb3.Checked = True Then
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblHistoryService")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblHistoryService")
        End If

        If ckb4.Checked = True Then
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblHistoryMove")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblHistoryMove")
        End If

        If ckb5.Checked = True Then
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblProgramms")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblProgramms")
        End If

        ' ckb6 empties two tables together, tblArrivalOutlay and then tblMotionOutlay.
        If ckb6.Checked = True Then
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblArrivalOutlay")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblArrivalOutlay")
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblMotionOutlay")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblMotionOutlay")
        End If

        If ckb7.Checked = True Then
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblDevice")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblDevice")
        End If

        ' ckb8 empties four tables in sequence: tblCertificate, tblCertificate1, tblDemand and
        ' tblOrder.
        If ckb8.Checked = True Then
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblCertificate")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblCertificate")
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblCertificate1")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblCertificate1")
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblDemand")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblDemand")
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblOrder")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblOrder")
        End If

        ' ckb9 empties tblSite, tblSprPeople, tblSprPlace and tblSprShop, and resets tblSprFirm to
        ' a single placeholder firm row.
        If ckb9.Checked = True Then
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSite")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSite")
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprFirm")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprFirm")
            ' The same AcceptChanges-then-NewRow sequence as in list_clear, applied to tblSprFirm.
            ds.Tables("tblSprFirm").AcceptChanges()

            Dim dr As DataRow = ds.Tables("tblSprFirm").NewRow
            add_tmp(dr, "fldKodFirm")
            dr("fldName") = EmptyString
            dr("fldNote") = EmptyString
            dr("fldAdr") = EmptyString
            dr("fldUAdr") = EmptyString
            dr("fldEmail") = EmptyString
            dr("fldPhone") = EmptyString
            dr("fldKodBoss") = EmptyString
            dr("fldFax") = EmptyString
            ' Fields that are not text get typed defaults: the current date for fldRegDate and
            ' zero for fldCount.
            dr("fldRegDate") = Today
            dr("fldInn") = EmptyString
            dr("fldOKPO") = EmptyString
            dr("fldOKOHX") = EmptyString
            dr("fldKPP") = EmptyString
            dr("fldCount") = 0
            dr("fldBank") = EmptyString
            dr("fldRS") = EmptyString
            dr("fldBik") = EmptyString
            dr("fldKS") = EmptyString
            dr("fldBux") = EmptyString
            dr("fldNFile1") = EmptyString
            dr("fldNFile2") = EmptyString
            ' GetTempFileName creates a uniquely named empty file. The picture in pct1 is then
            ' written over it, so its bytes can be read back into fldIconFirm.
            Dim fName As String = System.IO.Path.GetTempFileName()
            pct1.Image.Save(fName)

            ' Создаем массив байтов для рисунка             
            Dim len As Integer = 1500         'длина ресунка больше, чем нужно             
            ' VB array bounds are inclusive, so rawdata(1500) holds 1501 bytes, indices 0 to 1500.
            ' The whole array is stored, including any trailing zero bytes after the image data.
            Dim rawdata(len) As Byte
            ' Получаем данные из файла рисунка             
            Dim fstream As New System.IO.FileStream(fName, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            ' Copies the saved image file into the buffer from offset 0, requesting as many bytes
            ' as the file's length.
            fstream.Read(rawdata, 0, fstream.Length)
            dr("fldIconFirm") = rawdata
            ' Закрываем файл и удаляем его 
            fstream.Close()
            ' The stream is closed first, because the file cannot be deleted while it is open.
            IO.File.Delete(fName)

            ' The firm row is written back before tblSprPeople, tblSprPlace and tblSprShop are
            ' emptied. Those three come last in ckb9's group.
            add_Row(ds, dr, "tblSprFirm", "fldKodFirm")
            If TypeOfVersion = "0" Then update_table(ds, sdaSprFirm, "tblSprFirm", "fldKodFirm", dr, True, 1)
            If TypeOfVersion = "1" Then update_table(ds, sdaSQLSprFirm, "tblSprFirm", "fldKodFirm", dr, 1)
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprPeople")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprPeople")
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprPlace")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprPlace")
            If TypeOfVersion = "0" Then tblCommand("DELETE * FROM tblSprShop")
            If TypeOfVersion = "1" Then tblCommand("TRUNCATE TABLE tblSprShop")
        End If

    End Sub

    ''' <summary>
    ''' Builds text from the current date, the time of day and a random number from 1 to 99. Trim
    ''' removes the leading space that Str puts before positive numbers.
    ''' </summary>
    Private Function r() As String
        Dim t As String
        ' With Rnd() = 0.5, 99 * 0.5 + 1 = 50.5, Int gives 50, and Str gives " 50", which Trim
        ' turns into "50". The date and time parts follow the current culture's formatting.
        t = Today & TimeOfDay & Trim(Str(CInt(Int((99 * Rnd()) + 1))))
        Return t
    End Function


    ''' <summary>
    ''' Same rule as ckb3: checking ckb8 keeps the ckb2 master switch on.
    ''' </summary>
    Private Sub ckb8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb8.CheckedChanged
        If ckb8.Checked = True Then
            ckb2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Checking ckb9 also checks ckb2 through ckb7, so that clearing firms also clears those
    ''' groups. ckb8 is left as it is here, although ckb2's handler checks it when ckb2 changes from
    ''' off to on.
    ''' </summary>
    Private Sub ckb9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckb9.CheckedChanged
        If ckb9.Checked = True Then
            ckb2.Checked = True
            ckb3.Checked = True
            ckb4.Checked = True
            ckb5.Checked = True
            ckb6.Checked = True
            ckb7.Checked = True

        End If
    End Sub
End Class

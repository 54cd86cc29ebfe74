' Resets the database to an almost empty state after the user picks groups of tables to clear with
' checkboxes ckb1 to ckb11 and confirms a warning. init_comp ticks every box and, depending on the
' global TypeOfVersion, builds either OleDb adapters on S_Con or SqlClient adapters on S_Con1, one
' per reference table, each paired with a command builder. The CheckedChanged handlers keep the
' boxes consistent: ckb1 forces and locks all the others, ckb2 gates ckb3 to ckb11, and ckb3 to
' ckb9 push ckb2, or several boxes, on. btn1_Click runs list_clear when ckb1 is ticked and then
' data_clear when ckb2 is ticked. Both empty whole tables through tblCommand and rebuild certain
' reference tables around a single new row written through the shared DataSet ds.
Imports System.Data.OleDb
Public Class frmClearNew
    Inherits parent
    ''' <summary>
    ''' Caption of the confirmation box shown by btn1_Click.
    ''' </summary>
    Dim s1 As String = "Внимание ... "
    ''' <summary>
    ''' Confirmation text: Chr(13) puts each sentence on its own line. It warns that cleared data
    ''' cannot be restored and asks for a database backup first.
    ''' </summary>
    Dim s2 As String = "Вы уверены?" + Chr(13) + "Восстановить данные будет невозможно!" + Chr(13) + "Сделайте резервную копию базы данных!"
    ''' <summary>
    ''' SqlClient connection built from S_Con1 in init_comp and shared by every SqlClient adapter.
    ''' It stays Nothing unless TypeOfVersion is "1".
    ''' </summary>
    Dim cSQL As SqlClient.SqlConnection
    ''' <summary>
    ''' One SqlClient adapter per table. list_clear and data_clear use them to load each table's
    ''' columns into ds and to save the new single row.
    ''' </summary>
    Dim sdaSQLDomain, sdaSQLEdizm, sdaSQLModelOutlay, sdaSQLSprCorp, sdaSQLSprDepot, sdaSQLSprDriver, sdaSQLSprLiquidate, sdaSQLSprModel As SqlClient.SqlDataAdapter
    Dim sdaSQLSprPlacing, sdaSQLSprProgramms, sdaSQLSprService, sdaSQLSprState, sdaSQLSprSupplier, sdaSQLSprType, sdaSQLTypeOutlay, sdaSQLSprDop, sdaSQLSprFirm As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' cb1 to cb17 pair with the SqlClient adapters in declaration order. Each builder derives the
    ''' write commands its adapter needs when update_table saves a row, and holding them in fields
    ''' keeps them for the life of the form.
    ''' </summary>
    Dim cb1, cb2, cb3, cb4, cb5, cb6, cb7, cb8, cb9, cb10, cb11, cb12, cb13, cb14, cb15, cb16, cb17 As SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' OleDb connection built from S_Con, used only when TypeOfVersion is "0".
    ''' </summary>
    Dim c As OleDbConnection
    ''' <summary>
    ''' OleDb counterparts of the SqlClient adapters, covering the same seventeen tables with the
    ''' same queries.
    ''' </summary>
    Dim sdaDomain, sdaEdizm, sdaModelOutlay, sdaSprCorp, sdaSprDepot, sdaSprDriver, sdaSprLiquidate, sdaSprModel As OleDbDataAdapter
    Dim sdaSprPlacing, sdaSprProgramms, sdaSprService, sdaSprState, sdaSprSupplier, sdaSprType, sdaTypeOutlay, sdaSprDop, sdaSprFirm As OleDbDataAdapter
    ''' <summary>
    ''' c1 to c17 do for the OleDb adapters what cb1 to cb17 do for the SqlClient ones.
    ''' </summary>
    Dim c1, c2, c3, c4, c5, c6, c7, c8, c9, c10, c11, c12, c13, c14, c15, c16, c17 As OleDbCommandBuilder
    ''' <summary>
    ''' Shared DataSet. Each table gets a DataTable named after the database table the first time
    ''' its adapter fills it, and the clear methods look it up by that name.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' init_comp sets the checkboxes, which raises their handlers, so it must run after
    ''' InitializeComponent has created the controls.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        init_comp()

    End Sub
    ''' <summary>
    ''' Prepares the form: ticks all boxes and builds the adapters for the selected database type.
    ''' Apart from the single Fill in the OleDb branch, nothing is read or deleted here.
    ''' </summary>
    Private Sub init_comp()
        ' An assignment raises CheckedChanged only when it changes the value. If ckb1 was off,
        ' turning it on runs its handler, which checks and disables ckb2 to ckb11 before the
        ' following lines run, so those lines then find the boxes already checked.
        ckb1.Checked = True
        ckb2.Checked = True
        ckb3.Checked = True
        ckb4.Checked = True
        ckb5.Checked = True
        ckb6.Checked = True
        ckb7.Checked = True
        ckb8.Checked = True
        ckb9.Checked = True
        ckb10.Checked = True
        ckb11.Checked = True
        ' Only "0" (OleDb on S_Con) and "1" (SqlClient on S_Con1) are handled. For any other value
        ' every connection and adapter stays Nothing.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            ' Every query filters on the literal key 'xxx'. Fill therefore brings the table's
            ' columns into ds together with only the rows carrying that key, which the callers
            ' clear at once. The command builder derives its write commands from this select.
            sdaDomain = New OleDbDataAdapter("select * from tblDomain where fldKodDomain='xxx' ", c) : c1 = New OleDbCommandBuilder(sdaDomain)
            sdaEdizm = New OleDbDataAdapter("select * from tblEdizm where fldKodEdizm='xxx' ", c) : c2 = New OleDbCommandBuilder(sdaEdizm)
            sdaModelOutlay = New OleDbDataAdapter("select * from tblModelOutlay where fldKodModelOutlay='xxx' ", c) : c3 = New OleDbCommandBuilder(sdaModelOutlay)
            sdaSprCorp = New OleDbDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", c) : c4 = New OleDbCommandBuilder(sdaSprCorp)
            sdaSprDepot = New OleDbDataAdapter("select * from tblSprDepot where fldKodDepot='xxx' ", c) : c5 = New OleDbCommandBuilder(sdaSprDepot)
            sdaSprDriver = New OleDbDataAdapter("select * from tblSprDriver where fldKodDriver='xxx' ", c) : c6 = New OleDbCommandBuilder(sdaSprDriver)
            sdaSprLiquidate = New OleDbDataAdapter("select * from tblSprLiquidate where fldKodLiquidate='xxx' ", c) : c7 = New OleDbCommandBuilder(sdaSprLiquidate)
            sdaSprModel = New OleDbDataAdapter("select * from tblSprModel where fldKodModel='xxx' ", c) : c8 = New OleDbCommandBuilder(sdaSprModel)
            sdaSprPlacing = New OleDbDataAdapter("select * from tblSprPlacing where fldKodPlacing='xxx' ", c) : c9 = New OleDbCommandBuilder(sdaSprPlacing)
            sdaSprProgramms = New OleDbDataAdapter("select * from tblSprProgramms where fldKodProgramm='xxx' ", c) : c10 = New OleDbCommandBuilder(sdaSprProgramms)
            sdaSprService = New OleDbDataAdapter("select * from tblSprService where fldKodService='xxx' ", c) : c11 = New OleDbCommandBuilder(sdaSprService)
            sdaSprState = New OleDbDataAdapter("select * from tblSprState where fldKodState='xxx' ", c) : c12 = New OleDbCommandBuilder(sdaSprState)
            sdaSprSupplier = New OleDbDataAdapter("select * from tblSprSupplier where fldKodSupplier='xxx' ", c) : c13 = New OleDbCommandBuilder(sdaSprSupplier)
            sdaSprType = New OleDbDataAdapter("select * from tblSprType where fldKodType='xxx' ", c) : c14 = New OleDbCommandBuilder(sdaSprType)
            sdaTypeOutlay = New OleDbDataAdapter("select * from tblTypeOutlay where fldKodTypeOutlay='xxx' ", c) : c15 = New OleDbCommandBuilder(sdaTypeOutlay)
            ' This is the only Fill done while the form is built. The other tables are filled by
            ' list_clear or data_clear when they reach them.
            sdaTypeOutlay.Fill(ds, "tblTypeOutlay")
            sdaSprDop = New OleDbDataAdapter("select * from tblSprDop where fldKodAdd='xxx' ", c) : c16 = New OleDbCommandBuilder(sdaSprDop)
            sdaSprFirm = New OleDbDataAdapter("select * from tblSprFirm where fldKodFirm='xxx' ", c) : c17 = New OleDbCommandBuilder(sdaSprFirm)
        End If
        ' Same seventeen tables and queries as the OleDb branch, but no table is filled here.
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            sdaSQLDomain = New SqlClient.SqlDataAdapter("select * from tblDomain where fldKodDomain='xxx' ", cSQL) : cb1 = New SqlClient.SqlCommandBuilder(sdaSQLDomain)
            sdaSQLEdizm = New SqlClient.SqlDataAdapter("select * from tblEdizm where fldKodEdizm='xxx' ", cSQL) : cb2 = New SqlClient.SqlCommandBuilder(sdaSQLEdizm)
            sdaSQLModelOutlay = New SqlClient.SqlDataAdapter("select * from tblModelOutlay where fldKodModelOutlay='xxx' ", cSQL) : cb3 = New SqlClient.SqlCommandBuilder(sdaSQLModelOutlay)
            sdaSQLSprCorp = New SqlClient.SqlDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", cSQL) : cb4 = New SqlClient.SqlCommandBuilder(sdaSQLSprCorp)
            sdaSQLSprDepot = New SqlClient.SqlDataAdapter("select * from tblSprDepot where fldKodDepot='xxx' ", cSQL) : cb5 = New SqlClient.SqlCommandBuilder(sdaSQLSprDepot)
            sdaSQLSprDriver = New SqlClient.SqlDataAdapter("select * from tblSprDriver where fldKodDriver='xxx' ", cSQL) : cb6 = New SqlClient.SqlCommandBuilder(sdaSQLSprDriver)
            sdaSQLSprLiquidate = New SqlClient.SqlDataAdapter("select * from tblSprLiquidate where fldKodLiquidate='xxx' ", cSQL) : cb7 = New SqlClient.SqlCommandBuilder(sdaSQLSprLiquidate)
            sdaSQLSprModel = New SqlClient.SqlDataAdapter("select * from tblSprModel where fldKodModel='xxx' ", cSQL) : cb8 = New SqlClient.SqlCommandBuilder(sdaSQLSprModel)
            sdaSQLSprPlacing = New SqlClient.SqlDataAdapter("select * from tblSprPlacing where fldKodPlacing='xxx' ", cSQL) : cb9 = New SqlClient.SqlCommandBuilder(sdaSQLSprPlacing)
            sdaSQLSprProgramms = New SqlClient.SqlDataAdapter("select * from tblSprProgramms where fldKodProgramm='xxx' ", cSQL) : cb10 = New SqlClient.SqlCommandBuilder(sdaSQLSprProgramms)
            sdaSQLSprService = New SqlClient.SqlDataAdapter("select * from tblSprService where fldKodService='xxx' ", cSQL) : cb11 = New SqlClient.SqlCommandBuilder(sdaSQLSprService)
            sdaSQLSprState = New SqlClient.SqlDataAdapter("select * from tblSprState where fldKodState='xxx' ", cSQL) : cb12 = New SqlClient.SqlCommandBuilder(sdaSQLSprState)
            sdaSQLSprSupplier = New SqlClient.SqlDataAdapter("select * from tblSprSupplier where fldKodSupplier='xxx' ", cSQL) : cb13 = New SqlClient.SqlCommandBuilder(sdaSQLSprSupplier)
            sdaSQLSprType = New SqlClient.SqlDataAdapter("select * from tblSprType where fldKodType='xxx' ", cSQL) : cb14 = New SqlClient.SqlCommandBuilder(sdaSQLSprType)
            sdaSQLTypeOutlay = New SqlClient.SqlDataAdapter("select * from tblTypeOutlay where fldKodTypeOutlay='xxx' ", cSQL) : cb15 = New SqlClient.SqlCommandBuilder(sdaSQLTypeOutlay)
            sdaSQLSprDop = New SqlClient.SqlDataAdapter("select * from tblSprDop where fldKodAdd='xxx' ", cSQL) : cb16 = New SqlClient.SqlCommandBuilder(sdaSQLSprDop)
            sdaSQLSprFirm = New SqlClient.SqlDataAdapter("select * from tblSprFirm where fldKodFirm='xxx' ", cSQL) : cb17 = New SqlClient.SqlCommandBuilder(sdaSQLSprFirm)
        End If
    End Sub
    ''' <summary>
    ''' Ticking ckb1 means a full reset, so every other box is forced on and locked. Unticking it
    ''' only unlocks them and leaves their ticks as they were.
    ''' </summary>
    Private Sub ckb1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb1.CheckedChanged
        If ckb1.Checked Then
            ' ckb2 is set first, and its own handler then checks and enables ckb3 to ckb11. The
            ' Enabled = False assignments must come after it, or that handler would leave those
            ' boxes unlocked.
            ckb2.Checked = True : ckb2.Enabled = False
            ckb3.Checked = True : ckb3.Enabled = False
            ckb4.Checked = True : ckb4.Enabled = False
            ckb5.Checked = True : ckb5.Enabled = False
            ckb6.Checked = True : ckb6.Enabled = False
            ' From ckb7 on, the lock is applied before the tick. Either order ends with the box
            ' checked and disabled.
            ckb7.Enabled = False : ckb7.Checked = True
            ckb8.Enabled = False : ckb8.Checked = True
            ckb9.Enabled = False : ckb9.Checked = True
            ckb10.Enabled = False : ckb10.Checked = True
            ckb11.Enabled = False : ckb11.Checked = True
        Else
            ' The boxes stay checked when ckb1 is cleared, so the user has to untick whatever
            ' should be kept.
            ckb2.Enabled = True
            ckb3.Enabled = True
            ckb4.Enabled = True
            ckb5.Enabled = True
            ckb6.Enabled = True
            ckb7.Enabled = True
            ckb8.Enabled = True
            ckb9.Enabled = True
            ckb10.Enabled = True
            ckb11.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' ckb2 gates ckb3 to ckb11. Ticking it checks and enables them all, and unticking it clears
    ''' and disables them. This matches btn1_Click, which calls data_clear only while ckb2 is
    ''' ticked.
    ''' </summary>
    Private Sub ckb2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb2.CheckedChanged
        If ckb2.Checked Then
            ckb3.Checked = True : ckb3.Enabled = True
            ckb4.Checked = True : ckb4.Enabled = True
            ckb5.Checked = True : ckb5.Enabled = True
            ckb6.Checked = True : ckb6.Enabled = True
            ckb7.Checked = True : ckb7.Enabled = True
            ckb8.Checked = True : ckb8.Enabled = True
            ckb9.Checked = True : ckb9.Enabled = True
            ckb10.Checked = True : ckb10.Enabled = True
            ckb11.Checked = True : ckb11.Enabled = True
        Else
            ' With ckb2 off, the dependent boxes are unticked as well as disabled, so none of them
            ' stays ticked while data_clear is skipped.
            ckb3.Checked = False : ckb3.Enabled = False
            ckb4.Checked = False : ckb4.Enabled = False
            ckb5.Checked = False : ckb5.Enabled = False
            ckb6.Checked = False : ckb6.Enabled = False
            ckb7.Checked = False : ckb7.Enabled = False
            ckb8.Checked = False : ckb8.Enabled = False
            ckb9.Checked = False : ckb9.Enabled = False
            ckb10.Checked = False : ckb10.Enabled = False
            ckb11.Checked = False : ckb11.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Ticking ckb3 keeps ckb2 on. When ckb2 is already checked, the assignment changes nothing and
    ''' raises no event. Otherwise ckb2's handler also checks and enables ckb3 to ckb11.
    ''' </summary>
    Private Sub ckb3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb3.CheckedChanged
        If ckb3.Checked Then
            ckb2.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as ckb3, applied to ckb4.
    ''' </summary>
    Private Sub ckb4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb4.CheckedChanged
        If ckb4.Checked Then
            ckb2.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as ckb3, applied to ckb5.
    ''' </summary>
    Private Sub ckb5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb5.CheckedChanged
        If ckb5.Checked Then
            ckb2.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as ckb3, applied to ckb6.
    ''' </summary>
    Private Sub ckb6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb6.CheckedChanged
        If ckb6.Checked Then
            ckb2.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule as ckb3, applied to ckb7.
    ''' </summary>
    Private Sub ckb7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb7.CheckedChanged
        If ckb7.Checked Then
            ckb2.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Runs the reset after the user confirms, then closes the form.
    ''' </summary>
    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        ' MsgBoxStyle values are flags, so adding Critical and OKCancel gives both the icon and
        ' the two buttons. Only OK goes on.
        If MsgBox(s2, MsgBoxStyle.Critical + MsgBoxStyle.OKCancel, s1) = vbOK Then
            Me.Cursor = Cursors.WaitCursor
            ' list_clear runs before data_clear. A ticked ckb1 leaves ckb2 ticked and locked, so
            ' in that case both run, in this order.
            If ckb1.Checked Then list_clear()
            If ckb2.Checked Then data_clear()
            Me.Cursor = Cursors.Default
            Me.Close()
        Else
            ' Cancel leaves the form open with every tick as it was.
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Empties four tables outright. Then, for twelve reference tables, it rebuilds the contents
    ''' around one new row whose listed text columns hold EmptyString.
    ''' </summary>
    Private Sub list_clear()
        If TypeOfVersion = "0" Then
            ' The OleDb branch uses the DELETE * FROM form and the SqlClient branch uses TRUNCATE
            ' TABLE. Each table has its own pair of checks, so the statements run in the written
            ' order.
            tblCommand("DELETE * FROM tblModelOutlay")
        End If
        If TypeOfVersion = "1" Then
            tblCommand("TRUNCATE TABLE tblModelOutlay")
        End If
        If TypeOfVersion = "0" Then
            tblCommand("DELETE * FROM tblSprModel")
        End If
        If TypeOfVersion = "1" Then
            tblCommand("TRUNCATE TABLE tblSprModel")
        End If
        If TypeOfVersion = "0" Then
            tblCommand("DELETE * FROM tblSprType")
        End If
        If TypeOfVersion = "1" Then
            tblCommand("TRUNCATE TABLE tblSprType")
        End If
        If TypeOfVersion = "0" Then
            tblCommand("DELETE * FROM tblTypeOutlay")
        End If
        If TypeOfVersion = "1" Then
            tblCommand("TRUNCATE TABLE tblTypeOutlay")
        End If

        ' This local r hides the function r for the rest of the method. k carries the key of the
        ' row being kept into each delete.
        Dim r As DataRow, k As String = ""
        If TypeOfVersion = "0" Then
            ' Fill on the 'xxx' query creates the tblEdizm DataTable in ds on first use, which
            ' gives NewRow the table's columns.
            sdaEdizm.Fill(ds, "tblEdizm")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLEdizm.Fill(ds, "tblEdizm")
        End If
        ' Drops whatever Fill loaded, so the DataTable holds only the row built next.
        ds.Tables("tblEdizm").Clear()
        r = ds.Tables("tblEdizm").NewRow()
        ' add_tmp receives the row and the name of its key column. Whatever key the row holds
        ' after saving decides which database row survives the delete.
        add_tmp(r, "fldKodEdizm")
        r("fldName") = EmptyString
        r("fldNote") = EmptyString
        ' The row is added to ds and then saved through the adapter. The OleDb call passes an
        ' extra True argument that the SqlClient call does not.
        add_Row(ds, r, "tblEdizm", "fldKodEdizm")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaEdizm, "tblEdizm", "fldKodEdizm", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLEdizm, "tblEdizm", "fldKodEdizm", r, 1)
        End If
        ' k is read only after update_table, so the delete uses the key as it stands once the row
        ' is saved.
        k = r("fldKodEdizm")
        ' Deletes every row except the new one. Replace doubles apostrophes so the key stays a
        ' single string literal; for example, a key ab'c is written as 'ab''c'.
        tblCommand("delete from tblEdizm where fldKodEdizm<>'" & Replace(k, "'", "''") & "' ")

        ' Same fill, build, save and delete sequence for tblDomain, with four text columns set to
        ' EmptyString.
        If TypeOfVersion = "0" Then
            sdaDomain.Fill(ds, "tblDomain")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLDomain.Fill(ds, "tblDomain")
        End If
        ds.Tables("tblDomain").Clear()
        r = ds.Tables("tblDomain").NewRow()
        add_tmp(r, "fldKodDomain")
        r("fldName") = EmptyString
        r("fldAdmName") = EmptyString
        r("fldContr") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblDomain", "fldKodDomain")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaDomain, "tblDomain", "fldKodDomain", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLDomain, "tblDomain", "fldKodDomain", r, 1)
        End If
        k = r("fldKodDomain")
        tblCommand("delete from tblDomain where fldKodDomain<>'" & Replace(k, "'", "''") & "' ")

        ' tblSprDop keys on fldKodAdd and stores its text in fldNameDop, unlike the
        ' fldKod<Table>/fldName pattern used by most of the other tables.
        If TypeOfVersion = "0" Then
            sdaSprDop.Fill(ds, "tblSprDop")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprDop.Fill(ds, "tblSprDop")
        End If
        ds.Tables("tblSprDop").Clear()
        r = ds.Tables("tblSprDop").NewRow()
        add_tmp(r, "fldKodAdd")
        r("fldNameDop") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprDop", "fldKodAdd")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprDop, "tblSprDop", "fldKodAdd", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprDop, "tblSprDop", "fldKodAdd", r, 1)
        End If
        k = r("fldKodAdd")
        tblCommand("delete from tblSprDop where fldKodAdd<>'" & Replace(k, "'", "''") & "' ")

        ' tblSprCorp follows the same sequence.
        If TypeOfVersion = "0" Then
            sdaSprCorp.Fill(ds, "tblSprCorp")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprCorp.Fill(ds, "tblSprCorp")
        End If
        ds.Tables("tblSprCorp").Clear()
        r = ds.Tables("tblSprCorp").NewRow()
        add_tmp(r, "fldKodCorp")
        r("fldName") = EmptyString
        ' Of all the text columns set here, only fldWww gets a single space instead of
        ' EmptyString.
        r("fldWww") = " "
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprCorp", "fldKodCorp")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprCorp, "tblSprCorp", "fldKodCorp", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprCorp, "tblSprCorp", "fldKodCorp", r, 1)
        End If
        k = r("fldKodCorp")
        tblCommand("delete from tblSprCorp where fldKodCorp<>'" & Replace(k, "'", "''") & "' ")

        ' tblSprDepot has two more text columns, fldAdr and fldFio, set to EmptyString.
        If TypeOfVersion = "0" Then
            sdaSprDepot.Fill(ds, "tblSprDepot")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprDepot.Fill(ds, "tblSprDepot")
        End If
        ds.Tables("tblSprDepot").Clear()
        r = ds.Tables("tblSprDepot").NewRow()
        add_tmp(r, "fldKodDepot")
        r("fldName") = EmptyString
        r("fldAdr") = EmptyString
        r("fldFio") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprDepot", "fldKodDepot")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprDepot, "tblSprDepot", "fldKodDepot", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprDepot, "tblSprDepot", "fldKodDepot", r, 1)
        End If
        k = r("fldKodDepot")
        tblCommand("delete from tblSprDepot where fldKodDepot<>'" & Replace(k, "'", "''") & "' ")

        ' tblSprDriver, tblSprLiquidate and tblSprPlacing that follow each set only fldName and
        ' fldNote.
        If TypeOfVersion = "0" Then
            sdaSprDriver.Fill(ds, "tblSprDriver")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprDriver.Fill(ds, "tblSprDriver")
        End If
        ds.Tables("tblSprDriver").Clear()
        r = ds.Tables("tblSprDriver").NewRow()
        add_tmp(r, "fldKodDriver")
        r("fldName") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprDriver", "fldKodDriver")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprDriver, "tblSprDriver", "fldKodDriver", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprDriver, "tblSprDriver", "fldKodDriver", r, 1)
        End If
        k = r("fldKodDriver")
        tblCommand("delete from tblSprDriver where fldKodDriver<>'" & Replace(k, "'", "''") & "' ")

        If TypeOfVersion = "0" Then
            sdaSprLiquidate.Fill(ds, "tblSprLiquidate")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprLiquidate.Fill(ds, "tblSprLiquidate")
        End If
        ds.Tables("tblSprLiquidate").Clear()
        r = ds.Tables("tblSprLiquidate").NewRow()
        add_tmp(r, "fldKodLiquidate")
        r("fldName") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprLiquidate", "fldKodLiquidate")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprLiquidate, "tblSprLiquidate", "fldKodLiquidate", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprLiquidate, "tblSprLiquidate", "fldKodLiquidate", r, 1)
        End If
        k = r("fldKodLiquidate")
        tblCommand("delete from tblSprLiquidate where fldKodLiquidate<>'" & Replace(k, "'", "''") & "' ")

        If TypeOfVersion = "0" Then
            sdaSprPlacing.Fill(ds, "tblSprPlacing")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprPlacing.Fill(ds, "tblSprPlacing")
        End If
        ds.Tables("tblSprPlacing").Clear()
        r = ds.Tables("tblSprPlacing").NewRow()
        add_tmp(r, "fldKodPlacing")
        r("fldName") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprPlacing", "fldKodPlacing")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprPlacing, "tblSprPlacing", "fldKodPlacing", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprPlacing, "tblSprPlacing", "fldKodPlacing", r, 1)
        End If
        k = r("fldKodPlacing")
        tblCommand("delete from tblSprPlacing where fldKodPlacing<>'" & Replace(k, "'", "''") & "' ")

        ' The key column is fldKodProgramm, singular, as in the select built in init_comp; the key
        ' name passed to add_tmp, add_Row and update_table must match it.
        If TypeOfVersion = "0" Then
            sdaSprProgramms.Fill(ds, "tblSprProgramms")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprProgramms.Fill(ds, "tblSprProgramms")
        End If
        ds.Tables("tblSprProgramms").Clear()
        r = ds.Tables("tblSprProgramms").NewRow()
        add_tmp(r, "fldKodProgramm")
        r("fldNameProg") = EmptyString
        r("fldCorp") = EmptyString
        r("fldKey") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprProgramms", "fldKodProgramm")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprProgramms, "tblSprProgramms", "fldKodProgramm", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprProgramms, "tblSprProgramms", "fldKodProgramm", r, 1)
        End If
        k = r("fldKodProgramm")
        tblCommand("delete from tblSprProgramms where fldKodProgramm<>'" & Replace(k, "'", "''") & "' ")

        ' tblSprService names its text column fldNameService rather than fldName.
        If TypeOfVersion = "0" Then
            sdaSprService.Fill(ds, "tblSprService")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprService.Fill(ds, "tblSprService")
        End If
        ds.Tables("tblSprService").Clear()
        r = ds.Tables("tblSprService").NewRow()
        add_tmp(r, "fldKodService")
        r("fldNameService") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprService", "fldKodService")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprService, "tblSprService", "fldKodService", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprService, "tblSprService", "fldKodService", r, 1)
        End If
        k = r("fldKodService")
        tblCommand("delete from tblSprService where fldKodService<>'" & Replace(k, "'", "''") & "' ")

        ' The delete statements for tblSprState and tblSprSupplier have a double space after
        ' delete; SQL ignores it.
        If TypeOfVersion = "0" Then
            sdaSprState.Fill(ds, "tblSprState")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprState.Fill(ds, "tblSprState")
        End If
        ds.Tables("tblSprState").Clear()
        r = ds.Tables("tblSprState").NewRow()
        add_tmp(r, "fldKodState")
        r("fldName") = EmptyString
        r("fldNote") = EmptyString
        add_Row(ds, r, "tblSprState", "fldKodState")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprState, "tblSprState", "fldKodState", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprState, "tblSprState", "fldKodState", r, 1)
        End If
        k = r("fldKodState")
        tblCommand("delete  from tblSprState where fldKodState<>'" & Replace(k, "'", "''") & "' ")

        ' tblSprSupplier has the longest column list. Each listed column is set explicitly, and
        ' any column not listed keeps the DataTable's default for a new row.
        If TypeOfVersion = "0" Then
            sdaSprSupplier.Fill(ds, "tblSprSupplier")
        End If
        If TypeOfVersion = "1" Then
            sdaSQLSprSupplier.Fill(ds, "tblSprSupplier")
        End If
        ds.Tables("tblSprSupplier").Clear()
        r = ds.Tables("tblSprSupplier").NewRow()
        add_tmp(r, "fldKodSupplier")
        r("fldName") = EmptyString
        r("fldAdr") = EmptyString
        r("fldUAdr") = EmptyString
        r("fldPhone") = EmptyString
        r("fldNote") = EmptyString
        r("fldINN") = EmptyString
        r("fldOKNX") = EmptyString
        r("fldOKPO") = EmptyString
        r("fldKpp") = EmptyString
        r("fldBank") = EmptyString
        r("fldBik") = EmptyString
        r("fldRs") = EmptyString
        r("fldKs") = EmptyString
        r("fldEmailSu") = EmptyString
        r("fldBux") = EmptyString
        r("fldKodBoss") = EmptyString
        add_Row(ds, r, "tblSprSupplier", "fldKodSupplier")
        If TypeOfVersion = "0" Then
            update_table(ds, sdaSprSupplier, "tblSprSupplier", "fldKodSupplier", r, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, sdaSQLSprSupplier, "tblSprSupplier", "fldKodSupplier", r, 1)
        End If
        k = r("fldKodSupplier")
        ' Final step of list_clear. The supplier table is rebuilt around its new row, like the
        ' eleven tables before it.
        tblCommand("delete  from tblSprSupplier where fldKodSupplier<>'" & Replace(k, "'", "''") & "' ")

    End Sub
    ''' <summary>
    ''' Empties the tables of each ticked group. btn1_Click calls it only when ckb2 is ticked, and
    ''' the groups run in the order ckb11, ckb10, then ckb3 to ckb9.
    ''' </summary>
    Private Sub data_clear()
        ' The ckb11 group: tblImportDevProg, tblImportMag, tblMagazine and tblMerge.
        If ckb11.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblImportDevProg")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblImportDevProg")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblImportMag")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblImportMag")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblMagazine")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblMagazine")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblMerge")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblMerge")
            End If
        End If
        ' The ckb10 group: the five tblGr tables, then tblUsersPeople and tblUsers.
        If ckb10.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblGrDepot")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblGrDepot")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblGrFirm")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblGrFirm")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblGrMenu")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblGrMenu")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblGrTables")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblGrTables")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblGrUsers")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblGrUsers")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblUsersPeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblUsersPeople")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblUsers")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblUsers")
            End If

        End If
        ' The ckb3 group: tblHistoryService, tblPlanService and their People tables.
        If ckb3.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblHistoryService")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblHistoryService")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblHistoryServicePeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblHistoryServicePeople")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblPlanService")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblPlanService")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblPlanServicePeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblPlanServicePeople")
            End If

        End If
        ' ckb4 empties only tblHistoryMove.
        If ckb4.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblHistoryMove")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblHistoryMove")
            End If
        End If
        ' ckb5 empties only tblProgramms; tblSprProgramms is rebuilt by list_clear instead.
        If ckb5.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblProgramms")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblProgramms")
            End If
        End If
        ' ckb6 empties tblArrivalOutlay and tblMotionOutlay.
        If ckb6.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblArrivalOutlay")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblArrivalOutlay")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblMotionOutlay")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblMotionOutlay")
            End If
        End If
        ' ckb7 empties tblDevice, tblDeviceMolPeople and tblDeviceServicePeople.
        If ckb7.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblDevice")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblDevice")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblDeviceMolPeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblDeviceMolPeople")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblDeviceServicePeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblDeviceServicePeople")
            End If
        End If
        ' ckb8 empties both certificate tables, tblDemand and tblOrder.
        If ckb8.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblCertificate")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblCertificate")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblCertificate1")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblCertificate1")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblDemand")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblDemand")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblOrder")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblOrder")
            End If
        End If
        ' ckb9 reaches furthest: it empties nine tables and rebuilds tblSprFirm around one new
        ' row. Its handler also ticks ckb2 to ckb7 when it is ticked.
        If ckb9.Checked Then
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblSite")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblSite")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblSprPeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblSprPeople")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblSprMolPeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblSprMolPeople")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblSprServicePeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblSprServicePeople")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblSprPlace")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblSprPlace")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblAddNet")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblAddNet")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblAddPeople")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblAddPeople")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblAddPlace")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblAddPlace")
            End If
            If TypeOfVersion = "0" Then
                tblCommand("DELETE * FROM tblSprShop")
            End If
            If TypeOfVersion = "1" Then
                tblCommand("TRUNCATE TABLE tblSprShop")
            End If
            ' Same fill, clear, build, save and delete sequence as in list_clear. Here the row
            ' also carries a date, a number and an image.
            If TypeOfVersion = "0" Then
                sdaSprFirm.Fill(ds, "tblSprFirm")
            End If
            If TypeOfVersion = "1" Then
                sdaSQLSprFirm.Fill(ds, "tblSprFirm")
            End If
            ds.Tables("tblSprFirm").Clear()
            Dim r As DataRow
            r = ds.Tables("tblSprFirm").NewRow()
            add_tmp(r, "fldKodFirm")
            r("fldName") = EmptyString
            r("fldNote") = EmptyString
            r("fldAdr") = EmptyString
            r("fldUAdr") = EmptyString
            r("fldEmail") = EmptyString
            r("fldPhone") = EmptyString
            r("fldKodBoss") = EmptyString
            r("fldFax") = EmptyString
            ' Besides the text columns, fldRegDate gets today's date and fldCount gets 0.
            r("fldRegDate") = Today
            r("fldInn") = EmptyString
            r("fldOKPO") = EmptyString
            r("fldOKOHX") = EmptyString
            r("fldKPP") = EmptyString
            r("fldCount") = 0
            r("fldBank") = EmptyString
            r("fldRS") = EmptyString
            r("fldBik") = EmptyString
            r("fldKS") = EmptyString
            r("fldBux") = EmptyString
            r("fldNFile1") = EmptyString
            r("fldNFile2") = EmptyString
            ' GetTempFileName creates an empty temporary file and returns its path. The picture in
            ' pct1 is written over that file so its bytes can be read back.
            Dim result As String = System.IO.Path.GetTempFileName()
            pct1.Image.Save(result)
            ' VB array bounds are inclusive, so New Byte(1500) {} has 1501 elements, indices 0 to
            ' 1500.
            Dim data() As Byte = New Byte(1500) {}
            Dim stream As New System.IO.FileStream(result, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
            ' Asks for stream.Length bytes starting at index 0, so the saved image has to fit in
            ' 1501 bytes. Bytes past the file's length stay zero, and the full 1501-byte array is
            ' stored in fldIconFirm.
            stream.Read(data, 0, stream.Length)
            r("fldIconFirm") = data
            ' The stream is closed before the delete because an open FileStream keeps the file in
            ' use.
            stream.Close()
            IO.File.Delete(result)
            add_Row(ds, r, "tblSprFirm", "fldKodFirm")
            If TypeOfVersion = "0" Then
                update_table(ds, sdaSprFirm, "tblSprFirm", "fldKodFirm", r, True, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(ds, sdaSQLSprFirm, "tblSprFirm", "fldKodFirm", r, 1)
            End If
            ' As in list_clear, the key is read after saving and every other firm row is deleted,
            ' with apostrophes doubled.
            Dim k As String = r("fldKodFirm")
            tblCommand("delete from tblSprFirm where fldKodFirm<>'" & Replace(k, "'", "''") & "' ")
        End If
    End Sub
    ''' <summary>
    ''' Concatenates the current date, the time of day and a random whole number from 1 to 99. Rnd()
    ''' lies in [0, 1), so 99 * Rnd() + 1 lies in [1, 100) and Int cuts it to 1 through 99. For
    ''' example, Rnd() = 0.5 gives 50.5, then 50; Str gives " 50" and Trim drops the leading space.
    ''' Inside list_clear and data_clear the local r variables hide this function.
    ''' </summary>
    Private Function r() As String
        r = Today & TimeOfDay & Trim(Str(CInt(Int((99 * Rnd()) + 1))))
    End Function
    ''' <summary>
    ''' Same rule as ckb3, applied to ckb8.
    ''' </summary>
    Private Sub ckb8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb8.CheckedChanged
        If ckb8.Checked Then
            ckb2.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Ticking ckb9 also ticks ckb2 to ckb7, and each of those ticks runs that box's own handler.
    ''' ckb8, ckb10 and ckb11 keep their state.
    ''' </summary>
    Private Sub ckb9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckb9.CheckedChanged
        If ckb9.Checked Then
            ckb2.Checked = True
            ckb3.Checked = True
            ckb4.Checked = True
            ckb5.Checked = True
            ckb6.Checked = True
            ckb7.Checked = True
        End If
    End Sub
End Class

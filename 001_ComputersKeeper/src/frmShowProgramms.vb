' Shows, adds, edits and deletes the software installations recorded for one place and one person,
' working against either an OLE DB database or SQL Server depending on TypeOfVersion ("0" or "1").
' A shared DataSet holds two tables: "tblProg" is filled by a joined query that supplies the list
' view columns, and "tblProgramms" is filled one row at a time through an adapter with a command
' builder so that edits can be written back. Most actions clear the DataSet, refill the table they
' need and read Rows(0). Adding an installation lowers the linked license's remaining count and
' deleting one raises it. Reference-book dialogs exchange their results through global variables
' that are set before ShowDialog and read after it returns.
Imports System.Xml
Imports system
Imports System.xml.XPath
Imports System.Data.SqlClient 
Imports System.Data.OleDb 
Public Class frmShowProgramms
    Inherits parent

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' In VB the field initializers run right after MyBase.New(), so strKodPlaceF, strKodPeopleF
    ''' and the WHERE fragment sAnd already hold the current place and person before any control is
    ''' set up.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' init_comp reads and configures designer controls, so it must run after
        ' InitializeComponent has created them.
        init_comp()
    End Sub

#End Region


#Region " Объявление переменных "

    ''' <summary>
    ''' Each array holds the key codes that parallel the items of a combo box: the code at index i
    ''' belongs to the combo item at index i. fill_cmb and Button7_Click write these arrays, and
    ''' set_index reads them.
    ''' </summary>
    Dim arrSprProg(200000) As String
    Dim arrSupp(200000) As String

    ''' <summary>
    ''' These are the message texts and the list view column headers. s3 to s15 give the 13 column
    ''' titles, in the same order as the arrs entries built from each row.
    ''' </summary>
    Dim s1 As String = "Запись будет удалена." + Chr(13) + _
    "Вы уверены? "
    Dim s2 As String = "Внимание ..."

    Dim s3 As String = "Наименование"
    Dim s4 As String = "Лицензия"
    Dim s5 As String = "Дата установки"
    Dim s6 As String = "Тип программы"
    Dim s7 As String = "Данные о разработчике"
    Dim s8 As String = "Инвентарный номер"
    Dim s9 As String = "Регистрационный ключ"
    Dim s10 As String = "Поставщик"
    Dim s11 As String = "№ счета"
    Dim s12 As String = "Дата счета"
    Dim s13 As String = "Стоимость"
    Dim s14 As String = "Стоимость1"
    Dim s15 As String = "Примечание"

    Dim fff As Boolean
    ''' <summary>
    ''' These are permission flags for tblProgramms and tblLicense. Index 0 gates filling the list,
    ''' 1 the delete button, 2 the add button and 3 the save button and reassignment menu items.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean
    Dim ArrGlF2(3) As Boolean
    ''' <summary>
    ''' Only one of the two adapter sets is created, chosen by TypeOfVersion. da/daSQL run the
    ''' joined display query, and da2/daSQL2 read and write single tblProgramms rows through their
    ''' command builders.
    ''' </summary>
    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim da1 As OleDbDataAdapter
    Dim da2 As OleDbDataAdapter
    Dim cm2 As OleDbCommandBuilder
    ''' <summary>
    ''' Both "tblProg" and "tblProgramms" live in this one DataSet, so each ds.Clear() empties both
    ''' tables before a refill.
    ''' </summary>
    Dim ds As New DataSet

    Dim cSQL As SqlConnection
    Dim daSQL, daSQL1, daSQL2 As SqlDataAdapter
    Dim cmSQL2 As SqlCommandBuilder

    Dim iml1 As ImageList

    'Переменные для вывода на печать, в Excel
    Dim strKodPlaceF As String = strKodPlace, strKodPeopleF As String = strKodPeople
    ''' <summary>
    ''' These fragments are joined as "SELECT sF, sF1 FROM sFrom WHERE sAnd [extra] sOr". sAnd joins
    ''' the five tables and limits rows to this form's place and person.
    ''' </summary>
    Dim sF As String = " tblProgramms.fldKodProg, tblProgramms.fldDateSetup, tblProgramms.fldInvNom, tblProgramms.fldBillNom, tblProgramms.fldBillDate, tblProgramms.fldPrice, tblProgramms.fldPrice1, tblProgramms.fldNote "
    Dim sF1 As String = "tblSprProgramms.fldNameProg, tblSprProgramms.fldNameL, tblSprProgramms.fldKey, tblSprCorp.fldName AS fldNameCorp,  tblSprSupplier.fldName as fldNameSupplier, tblTypeProgram.fldName AS fldNameType "
    ''' <summary>
    ''' sAnd is built once at construction from the frozen copies. Later changes to the global
    ''' strKodPlace/strKodPeople, such as in MenuItem1/MenuItem2, do not change which rows this form
    ''' queries.
    ''' </summary>
    Dim sAnd As String = " tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodCorp=tblSprCorp.fldKodCorp " + _
    " AND tblProgramms.fldKodSupplier=tblSprSupplier.fldKodSupplier AND tblSprProgramms.fldKodTypeProgram=tblTypeProgram.fldKodTypeProgram " + _
    " AND tblProgramms.fldKodPlace='" + SqlStr(strKodPlaceF) + "' AND tblProgramms.fldKodPeople='" + SqlStr(strKodPeopleF) + "' "
    Dim sFrom As String = " tblProgramms, tblSprProgramms, tblSprCorp, tblSprSupplier, tblTypeProgram "
    ''' <summary>
    ''' Sorting by setup date and then by program name gives the initial list order. A column click
    ''' can re-sort it later.
    ''' </summary>
    Dim sOr As String = " ORDER BY tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg "

#End Region

#Region " Процедуры и фукции, только для этой формы "

    ''' <summary>
    ''' Applies permissions, creates the adapters for the active backend, loads the list view and
    ''' both combo boxes, and resets the edit fields.
    ''' </summary>
    Private Sub init_comp()
        ArrGlF1 = GlobAccess("tblProgramms")
        ArrGlF2 = GlobAccess("tblLicense")

        btnAdd.Visible = ArrGlF1(2)
        btnDel.Visible = ArrGlF1(1)
        Button1.Visible = ArrGlF1(3)

        MenuItem3.Visible = ArrGlF2(0)
        MenuItem1.Visible = ArrGlF1(3)
        MenuItem2.Visible = ArrGlF2(3)

        ' "select top 1" only loads the tblProgramms schema, plus at most one row, so that
        ' btnAdd_Click can call NewRow with the right columns. The command builder derives the
        ' insert/update commands from this adapter's select.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter(" ", c)
            da2 = New OleDbDataAdapter("select top 1 * from tblProgramms ", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblProgramms")

        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter(" ", cSQL)
            daSQL2 = New SqlDataAdapter("select top 1 * from tblProgramms ", cSQL)
            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblProgramms")
        End If

        Dim dr As DataRow
        Dim lvi As ListViewItem
        Dim arrs(12) As String

        Dim strSel As String = ""

        'Условия для сортировки данных
        If NameGr <> Str_Name_Adm Then
            ' Users outside the administrator group who lack the "show all" right see only the
            ' records they entered themselves (fldUser). The user name has its quotes doubled for
            ' the SQL literal.
            If PEnableShow = False Then
                strSel = " AND tblProgramms.fldUser='" + Replace(UsName, "'", "''") + "' "
            End If
        End If

        If TypeOfVersion = "0" Then
            ' The adapter was created with a blank select, and its CommandText is replaced here
            ' and in later handlers before each Fill.
            da.SelectCommand.CommandText = "SELECT " + sF + ", " + sF1 + " FROM " + sFrom + " WHERE " + sAnd + strSel + sOr
            da.Fill(ds, "tblProg")
        End If

        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = "SELECT " + sF + ", " + sF1 + " FROM " + sFrom + " WHERE " + sAnd + strSel + sOr
            daSQL.Fill(ds, "tblProg")
        End If

        ' The single image is used as image index 0 for every list item.
        iml1 = New ImageList
        iml1.Images.Add(pct1.Image)

        lsv1.SmallImageList = iml1

        lsv1.View = View.Details

        lsv1.Columns.Add(s3, 180, HorizontalAlignment.Center)

        lsv1.Columns.Add(s4, 170, HorizontalAlignment.Left)

        lsv1.Columns.Add(s5, 70, HorizontalAlignment.Left)

        lsv1.Columns.Add(s6, 100, HorizontalAlignment.Left)

        lsv1.Columns.Add(s7, 100, HorizontalAlignment.Left)

        lsv1.Columns.Add(s8, 70, HorizontalAlignment.Left)

        lsv1.Columns.Add(s9, 120, HorizontalAlignment.Left)

        lsv1.Columns.Add(s10, 120, HorizontalAlignment.Left)

        lsv1.Columns.Add(s11, 70, HorizontalAlignment.Left)

        lsv1.Columns.Add(s12, 70, HorizontalAlignment.Left)

        lsv1.Columns.Add(s13, 80, HorizontalAlignment.Left)

        lsv1.Columns.Add(s14, 80, HorizontalAlignment.Left)

        lsv1.Columns.Add(s15, 120, HorizontalAlignment.Left)

        ' Without view permission (ArrGlF1(0) False) the columns are created but no rows are
        ' listed.
        If ArrGlF1(0) Then
            For Each dr In ds.Tables("tblProg").Rows

                arrs(0) = dr("fldNameProg")
                arrs(1) = dr("fldNameL")
                ' The setup date is shown in short date format. The other columns take the raw
                ' field values, which the assignment turns into strings.
                arrs(2) = CDate(dr("fldDateSetup")).ToShortDateString
                arrs(3) = dr("fldNameType")
                arrs(4) = dr("fldNameCorp")
                arrs(5) = dr("fldInvNom")
                arrs(6) = dr("fldKey")
                arrs(7) = dr("fldNameSupplier")
                arrs(8) = dr("fldBillNom")
                arrs(9) = dr("fldBillDate")
                arrs(10) = dr("fldPrice")
                arrs(11) = dr("fldPrice1")
                arrs(12) = dr("fldNote")

                ' The record's fldKodProg key is kept in Tag. Every later action finds its
                ' database row through this Tag.
                lvi = New ListViewItem(arrs, 0)
                lvi.Tag = dr("fldKodProg")

                lsv1.Items.Add(lvi)
            Next
            ' Selecting the first item raises SelectedIndexChanged, which loads that record into
            ' the edit fields.
            If lsv1.Items.Count > 0 Then
                lsv1.Items(0).Selected = True
            End If
        End If
        'Заполняем выпадающий список поставщиками
        Me.fill_cmb("select * from tblSprSupplier order by fldName ", "fldName", "fldKodSupplier", cmbSupp, arrSupp, TypeOfVersion)
        'Заполняем выпадающий список той или иной программа 
        Me.fill_cmb("select * from tblSprProgramms order by fldNameProg ", "fldNameProg", "fldKodProgramm", cmbSprProg, arrSprProg, TypeOfVersion)

        ' Start with empty text fields and zero amounts so that the numeric Leave handlers have a
        ' number to convert.
        txtNote.Text = EmptyString
        txtInvNom.Text = EmptyString
        txtBillNom.Text = EmptyString

        txtPrice.Text = 0
        txtPrice1.Text = 0
        txtCourseU.Text = 0
        txtPriceU.Text = 0

        ' RefrTxt is attached to the Leave event of the three free-text boxes. Its work is defined
        ' outside this form.
        AddHandler txtNote.Leave, AddressOf RefrTxt

        AddHandler txtInvNom.Leave, AddressOf RefrTxt
        AddHandler txtBillNom.Leave, AddressOf RefrTxt
    End Sub
    ''' <summary>
    ''' Returns the remaining license count linked to a catalogue program. For example, a rest of 5
    ''' returns 5. A rest of 0 or below shows a warning and returns 0. If the lookup yields an empty
    ''' string, it returns -1.
    ''' </summary>
    Private Function TestRestOfLicenseProg(ByVal kodSprProg As String) As Double
        'Проверяем остаток
        Dim result As String = tblCommand1("SELECT tblLicense.fldRest FROM tblLicense, tblSprProgramms WHERE tblSprProgramms.fldKodLicense=tblLicense.fldKodLicense AND tblSprProgramms.fldKodProgramm='" + SqlStr(kodSprProg) + "' ")
        If result <> "" Then
            Dim dd As Double
            dd = CDbl(result)

            ' CDbl will throw if the returned text is not numeric.
            If dd > 0 Then
                Return dd
            Else
                MsgBox("Остаток в картотеке лицензий нулевой", MsgBoxStyle.Exclamation, s2)
                Return 0
            End If
        End If
        ' Reached only when the query result is an empty string. btnAdd_Click treats this -1 like
        ' any other non-zero value and goes on with the add.
        Return -1
    End Function
    ''' <summary>
    ''' Inserts a new installation from the edit fields, shows it in the list and then lowers the
    ''' license rest by one.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim dd As Double = TestRestOfLicenseProg(arrSprProg(cmbSprProg.SelectedIndex))
        ' A return of 0 means the license count is used up, so nothing is added.
        If dd <> 0 Then
            Dim dr As DataRow
            Dim drNewRow As DataRow
            Dim ell As Exception
            Try
                ' Emptying the DataSet ensures that the tblProgramms table holds only the new row
                ' that is added below.
                ds.Clear()
            Catch ell
            End Try
            ' The new row takes its columns from the schema that init_comp loaded. add_tmp is
            ' given the key column name "fldKodProg", and the key is read back from dr after the
            ' update.
            dr = ds.Tables("tblProgramms").NewRow
            add_tmp(dr, "fldKodProg")
            dr("fldDateSetup") = Add_RecDate(txtDateSetup)
            dr("fldBillDate") = Add_RecDate(txtBillDate)
            dr("fldKodPlace") = strKodPlaceF
            dr("fldKodPeople") = strKodPeopleF
            dr("fldNote") = txtNote.Text
            dr("fldInvNom") = txtInvNom.Text
            dr("fldBillNom") = txtBillNom.Text
            ' SelectedIndex indexes straight into the parallel code arrays. An empty combo (index
            ' -1) would make this lookup fail.
            dr("fldKodProgramm") = arrSprProg(cmbSprProg.SelectedIndex)
            dr("fldKodSupplier") = arrSupp(cmbSupp.SelectedIndex)
            dr("fldPrice") = txtPrice.Text
            dr("fldPrice1") = txtPrice1.Text
            dr("fldCourseU") = txtCourseU.Text
            dr("fldPriceU") = txtPriceU.Text
            dr("fldKodMol") = txtMol.Tag

            ' The two backends call update_table with different argument lists: the OLE DB call
            ' passes an extra True.
            Call add_Row(ds, dr, "tblProgramms", "fldKodProg")

            If TypeOfVersion = "0" Then
                Call update_table(ds, da2, "tblProgramms", "fldKodProg", dr, True, 1)
            End If

            If TypeOfVersion = "1" Then
                Call update_table(ds, daSQL2, "tblProgramms", "fldKodProg", dr, 1)
            End If


            ' The key stored on the row is used to re-read the joined display row, so the list
            ' shows the program, license, supplier and type names and not just their codes.
            Dim kprog As String = dr("fldKodProg")
            Dim ell1 As Exception
            Try
                ds.Clear()
            Catch ell1
            End Try

            Dim arrs(12) As String

            If TypeOfVersion = "0" Then
                ' The usual place and person filter plus the new key returns at most this one
                ' record.
                da.SelectCommand.CommandText = "SELECT " + sF + ", " + sF1 + " FROM " + sFrom + " WHERE " + sAnd + " AND tblProgramms.fldKodProg='" + SqlStr(kprog) + "' " + sOr
                da.Fill(ds, "tblProg")
            End If

            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = "SELECT " + sF + ", " + sF1 + " FROM " + sFrom + " WHERE " + sAnd + " AND tblProgramms.fldKodProg='" + SqlStr(kprog) + "' " + sOr
                daSQL.Fill(ds, "tblProg")
            End If

            ' If the new row does not meet the place and person filter, no list item is added, but
            ' the license count below is still lowered.
            If ds.Tables("tblProg").Rows.Count > 0 Then
                drNewRow = ds.Tables("tblProg").Rows(0)

                arrs(0) = drNewRow("fldNameProg")
                arrs(1) = drNewRow("fldNameL")
                arrs(2) = CDate(drNewRow("fldDateSetup")).ToShortDateString
                arrs(3) = drNewRow("fldNameType")
                arrs(4) = drNewRow("fldNameCorp")
                arrs(5) = drNewRow("fldInvNom")
                arrs(6) = drNewRow("fldKey")
                arrs(7) = drNewRow("fldNameSupplier")
                arrs(8) = drNewRow("fldBillNom")
                arrs(9) = drNewRow("fldBillDate")
                arrs(10) = drNewRow("fldPrice")
                arrs(11) = drNewRow("fldPrice1")
                arrs(12) = drNewRow("fldNote")

                Dim lvi As ListViewItem = New ListViewItem(arrs, 0)
                lvi.Tag = drNewRow("fldKodProg")

                lsv1.Items.Add(lvi)
                ' Selecting the new item loads it into the edit fields through
                ' SelectedIndexChanged, and EnsureVisible scrolls to it.
                lvi.Selected = True
                lsv1.Select()
                lsv1.EnsureVisible(lvi.Index)
            End If

            ' Lowers the license rest by one from the value read before the insert. For example,
            ' dd = 5 writes 4. Access takes a joined UPDATE, while SQL Server needs UPDATE ...
            ' FROM.
            If TypeOfVersion = "0" Then

                tblCommand("UPDATE tblLicense, tblSprProgramms SET tblLicense.fldRest=" + (dd - 1).ToString + " WHERE tblLicense.fldKodLicense=tblSprProgramms.fldKodLicense AND tblSprProgramms.fldKodProgramm='" + SqlStr(arrSprProg(cmbSprProg.SelectedIndex)) + "' ")
            End If

            If TypeOfVersion = "1" Then

                tblCommand("UPDATE tblLicense SET tblLicense.fldRest=" + (dd - 1).ToString + " FROM tblLicense, tblSprProgramms WHERE tblLicense.fldKodLicense=tblSprProgramms.fldKodLicense AND tblSprProgramms.fldKodProgramm='" + SqlStr(arrSprProg(cmbSprProg.SelectedIndex)) + "' ")
            End If

        End If
    End Sub
    ''' <summary>
    ''' After the user confirms, deletes the selected installation, gives its license seat back and
    ''' moves the selection to a neighbouring item.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lsv1.SelectedItems.Count > 0 Then
            Dim a As MsgBoxResult

            a = MsgBox("Вы действительно хотите удалить запись.", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "Внимание ...")

            If a = MsgBoxResult.Ok Then


                Dim sKL As String
                ' The key chain runs from the installation to its catalogue program
                ' (fldKodProgramm), then to that program's license (fldKodLicense).
                sKL = tblCommand1("SELECT fldKodProgramm FROM tblProgramms WHERE fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' ")

                'Изменяем картотеку лицензий
                If sKL <> "" Then

                    sKL = tblCommand1("SELECT fldKodLicense FROM tblSprProgramms WHERE fldKodProgramm='" + SqlStr(sKL) + "' ")
                    ' "xxx" is the code's marker for "no link", as Button4_Click shows when it
                    ' clears the responsible person. With no license there is no count to return.
                    If sKL <> "xxx" And sKL <> "" Then
                        Dim res As Integer
                        res = CInt(tblCommand1("SELECT fldRest FROM tblLicense WHERE fldKodLicense='" + SqlStr(sKL) + "' "))
                        ' A rest of 3 becomes 4. A negative rest is reset to 0 rather than
                        ' incremented.
                        If res >= 0 Then
                            tblCommand("UPDATE tblLicense SET fldRest=" + (res + 1).ToString + " WHERE fldKodLicense='" + SqlStr(sKL) + "' ")
                        Else
                            If res < 0 Then
                                tblCommand("UPDATE tblLicense SET fldRest=0 WHERE fldKodLicense='" + SqlStr(sKL) + "' ")
                            End If

                        End If
                    End If

                End If

                'Delete information about tblProgramms
                setMagazineDele("tblProgramms", Nothing, lsv1.SelectedItems(0).Tag)

                ' The license rest and the deletion log are updated before the row itself is
                ' deleted, while the record can still be looked up by its key.
                tblCommand("DELETE FROM tblProgramms WHERE fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' ")
                Dim c As Integer
                c = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                ' Keeps the same position where possible. For example, deleting index 4 of 5 items
                ' leaves 4, so c = 4 > 3 and index 3, the new last item, is selected.
                If c <= lsv1.Items.Count - 1 Then
                    lsv1.Items(c).Selected = True

                Else
                    If lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
            End If
            Call lsv1.Select()
        End If
    End Sub
    ''' <summary>
    ''' Loads the selected record into the edit fields and enables Save/Delete according to the
    ''' user's rights.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged

        If lsv1.SelectedItems.Count > 0 Then
            Dim dr As DataRow
            Dim ell As Exception
            Try
                ' The DataSet is cleared so that Rows(0) below is the row fetched for this
                ' selection and not a leftover one.
                ds.Clear()
            Catch ell
            End Try

            If TypeOfVersion = "0" Then
                da2.SelectCommand.CommandText = "select * from tblProgramms where fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' "
                da2.Fill(ds, "tblProgramms")
            End If

            If TypeOfVersion = "1" Then
                daSQL2.SelectCommand.CommandText = "select * from tblProgramms where fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' "
                daSQL2.Fill(ds, "tblProgramms")
            End If

            ' If the row is gone from the database, a warning is shown and the stale list item is
            ' removed.
            If ds.Tables("tblProgramms").Rows.Count > 0 Then
                dr = ds.Tables("tblProgramms").Rows(0)

                txtNote.Text = loadText(dr, "fldNote")
                txtInvNom.Text = loadText(dr, "fldInvNom")
                txtBillNom.Text = loadText(dr, "fldBillNom")
                Dim sDate As String = loadText(dr, "fldDateSetup")
                Call Set_RecDate(sDate, txtDateSetup)

                Dim sBillDate As String = loadText(dr, "fldBillDate")
                Call Set_RecDate(sBillDate, txtBillDate)

                ' Each combo is positioned on the catalogue entry and supplier stored in the
                ' record.
                set_index(arrSprProg, dr("fldKodProgramm"), cmbSprProg)
                set_index(arrSupp, dr("fldKodSupplier"), cmbSupp)

                txtPrice.Text = loadInt(dr, "fldPrice")
                txtPrice1.Text = loadInt(dr, "fldPrice1")
                txtCourseU.Text = loadInt(dr, "fldCourseU")
                txtPriceU.Text = loadInt(dr, "fldPriceU")
                tUser.Text = loadText(dr, "fldUser")
                tChange.Text = loadText(dr, "fldChange")
                tOperator.Text = loadText(dr, "fldOperator")

                ' The responsible person's code is kept in txtMol.Tag. If no name is found for it,
                ' the box is cleared and the Tag is set to "xxx" so that saving stores the "no
                ' person" marker.
                txtMol.Tag = dr("fldKodMol")
                Dim sMol As String = ret_NameSelect(" FROM tblSprPeople, tblSprMolPeople WHERE tblSprMolPeople.fldKodMol='" + SqlStr(txtMol.Tag) + "' AND tblSprMolPeople.fldKodPeople=tblSprPeople.fldKodPeople ")
                If sMol <> "" Then
                    txtMol.Text = sMol
                Else
                    txtMol.Text = EmptyString
                    txtMol.Tag = "xxx"
                End If


                ' Users outside the administrator group who lack the general modify or delete
                ' right can save or delete only records whose fldUser equals their own name
                ' (trimmed, case-insensitive). Otherwise only the permission flags decide.
                If NameGr <> Str_Name_Adm Then
                    If PEnableMod = False Then
                        If dr("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                            Button1.Enabled = False
                        Else
                            Button1.Enabled = ArrGlF1(3)
                        End If
                    Else
                        Button1.Enabled = ArrGlF1(3)
                    End If
                    If PEnableDele = False Then
                        If dr("fldUser").ToString.ToUpper.Trim <> UsName.ToUpper.Trim Then
                            btnDel.Enabled = False
                        Else
                            btnDel.Enabled = ArrGlF1(1)
                        End If
                    Else
                        btnDel.Enabled = ArrGlF1(1)
                    End If
                Else

                    Button1.Enabled = ArrGlF1(3)
                    btnDel.Enabled = ArrGlF1(1)
                End If
            Else
                MsgBox("Запись не найдена.", MsgBoxStyle.Exclamation, "Внимание ...")
                lsv1.SelectedItems(0).Remove()

                Button1.Enabled = ArrGlF1(3)
                btnDel.Enabled = ArrGlF1(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks the code array until it reaches a Nothing slot. On a match it selects the combo item
    ''' at that position; if nothing matches, it falls back to the first item.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim ff As Integer = 0
        ' The loop stops at the first empty slot, because fill_cmb fills the array from index 0
        ' without gaps.
        Do While Not m_s(ff) Is Nothing And ff <= m_s.Length - 1
            ff = ff + 1
            If m_s(ff) = kod Then
                cmb.SelectedIndex = ff
                Exit Sub
            End If
        Loop
        cmb.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Save: after the user confirms, re-reads the selected row, overwrites its editable fields,
    ''' writes it back and refreshes the list item's columns from the joined query.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If lsv1.SelectedItems.Count > 0 Then
            Dim a As MsgBoxResult

            a = MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OKCancel, "Внимание ...")

            If a = MsgBoxResult.Ok Then

                Dim dr As DataRow
                Dim drNew As DataRow
                Dim ell As Exception
                Try
                    ' The row is re-read from the database rather than taken from the form, so
                    ' concurrent changes to columns this form does not edit are kept.
                    ds.Clear()
                Catch ell
                End Try

                If TypeOfVersion = "0" Then
                    da2.SelectCommand.CommandText = "select * from tblProgramms where fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' "
                    da2.Fill(ds, "tblProgramms")
                End If

                If TypeOfVersion = "1" Then
                    daSQL2.SelectCommand.CommandText = "select * from tblProgramms where fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' "
                    daSQL2.Fill(ds, "tblProgramms")
                End If

                ' If the row no longer exists, the list item is removed and nothing is written.
                If ds.Tables("tblProgramms").Rows.Count > 0 Then
                    dr = ds.Tables("tblProgramms").Rows(0)
                    dr("fldDateSetup") = Add_RecDate(txtDateSetup)
                    dr("fldBillDate") = Add_RecDate(txtBillDate)
                    dr("fldKodPlace") = strKodPlaceF
                    dr("fldKodPeople") = strKodPeopleF
                    dr("fldNote") = txtNote.Text
                    dr("fldInvNom") = txtInvNom.Text
                    dr("fldBillNom") = txtBillNom.Text
                    dr("fldKodProgramm") = arrSprProg(cmbSprProg.SelectedIndex)
                    dr("fldKodSupplier") = arrSupp(cmbSupp.SelectedIndex)
                    dr("fldPrice") = txtPrice.Text
                    dr("fldPrice1") = txtPrice1.Text
                    dr("fldCourseU") = txtCourseU.Text
                    dr("fldPriceU") = txtPriceU.Text
                    dr("fldKodMol") = txtMol.Tag


                    If TypeOfVersion = "0" Then
                        Call update_table(ds, da2, "tblProgramms", "fldKodProg", dr, True, 1)
                    End If

                    If TypeOfVersion = "1" Then
                        Call update_table(ds, daSQL2, "tblProgramms", "fldKodProg", dr, 1)
                    End If

                    ' fldUser, fldChange and fldOperator are shown from dr after update_table has
                    ' run.
                    tUser.Text = loadText(dr, "fldUser")
                    tChange.Text = loadText(dr, "fldChange")
                    tOperator.Text = loadText(dr, "fldOperator")
                    Dim ell1 As Exception
                    Try
                        ds.Clear()
                    Catch ell1
                    End Try

                    ' The edited row is fetched again through the display query, so that changed
                    ' codes become display names in the list.
                    If TypeOfVersion = "0" Then
                        da.SelectCommand.CommandText = "SELECT " + sF + ", " + sF1 + " FROM " + sFrom + " WHERE " + sAnd + " AND tblProgramms.fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' " + sOr

                        da.Fill(ds, "tblProg")
                    End If

                    If TypeOfVersion = "1" Then
                        daSQL.SelectCommand.CommandText = "SELECT " + sF + ", " + sF1 + " FROM " + sFrom + " WHERE " + sAnd + " AND tblProgramms.fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' " + sOr

                        daSQL.Fill(ds, "tblProg")
                    End If

                    If ds.Tables("tblProg").Rows.Count > 0 Then
                        Dim arrs(12) As String
                        drNew = ds.Tables("tblProg").Rows(0)

                        arrs(0) = drNew("fldNameProg")
                        arrs(1) = drNew("fldNameL")
                        arrs(2) = CDate(drNew("fldDateSetup")).ToShortDateString
                        arrs(3) = drNew("fldNameType")
                        arrs(4) = drNew("fldNameCorp")
                        arrs(5) = drNew("fldInvNom")
                        arrs(6) = drNew("fldKey")
                        arrs(7) = drNew("fldNameSupplier")
                        arrs(8) = drNew("fldBillNom")
                        arrs(9) = drNew("fldBillDate")
                        arrs(10) = drNew("fldPrice")
                        arrs(11) = drNew("fldPrice1")
                        arrs(12) = drNew("fldNote")

                        ' The existing item is updated column by column, so it keeps its position,
                        ' Tag and selection.
                        lsv1.SelectedItems(0).SubItems(0).Text = arrs(0)
                        lsv1.SelectedItems(0).SubItems(1).Text = arrs(1)
                        lsv1.SelectedItems(0).SubItems(2).Text = arrs(2)
                        lsv1.SelectedItems(0).SubItems(3).Text = arrs(3)
                        lsv1.SelectedItems(0).SubItems(4).Text = arrs(4)
                        lsv1.SelectedItems(0).SubItems(5).Text = arrs(5)
                        lsv1.SelectedItems(0).SubItems(6).Text = arrs(6)
                        lsv1.SelectedItems(0).SubItems(7).Text = arrs(7)
                        lsv1.SelectedItems(0).SubItems(8).Text = arrs(8)
                        lsv1.SelectedItems(0).SubItems(9).Text = arrs(9)
                        lsv1.SelectedItems(0).SubItems(10).Text = arrs(10)
                        lsv1.SelectedItems(0).SubItems(11).Text = arrs(11)
                        lsv1.SelectedItems(0).SubItems(12).Text = arrs(12)

                        lsv1.Select()
                    Else
                        ' The saved row no longer meets this form's place and person filter, so it
                        ' leaves the list.
                        lsv1.SelectedItems(0).Remove()

                    End If
                Else
                    lsv1.SelectedItems(0).Remove()

                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sorts the list by the clicked column through MListViewItemComparer. Mset_header is given the
    ''' same column index and the list view.
    ''' </summary>
    Private Sub lsv1_ColumnClick(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick

        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub
    ''' <summary>
    ''' Fills a combo with the fld values and writes the matching kod values into arr at the same
    ''' indexes. A new connection and adapter are created for each call, according to tv.
    ''' </summary>
    Private Sub fill_cmb(ByVal sel As String, ByVal fld As String, ByVal kod As String, ByRef cmb As ComboBox, _
    ByRef arr() As String, ByVal tv As String)
        ' The combo is re-enabled first, so that an earlier empty result does not leave it
        ' disabled once data exists.
        cmb.Items.Clear()
        cmb.Enabled = True
        If tv = "0" Then
            Dim c As New OleDbConnection(S_Con)
            Dim da As New OleDbDataAdapter(sel, c)
            Dim ds As New DataSet
            Dim cm2 As New OleDbCommandBuilder(da)
            da.Fill(ds)
            ' More than 200001 rows would overrun the fixed code arrays.
            If ds.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    arr(i) = ds.Tables(0).Rows(i).Item(kod)
                    cmb.Items.Add(Trim(ds.Tables(0).Rows(i).Item(fld)))
                Next
                ' Selecting item 0 makes sure SelectedIndex is valid for the array lookups in add
                ' and save.
                cmb.SelectedIndex = 0
            Else
                ' With no rows the combo stays empty and disabled, and the code array keeps
                ' whatever it held before.
                cmb.Enabled = False
            End If
        End If

        If tv = "1" Then
            Dim cSQL As New SqlConnection(S_Con1)
            Dim daSQL As New SqlDataAdapter(sel, cSQL)
            Dim dsSQL As New DataSet
            Dim cmSQL2 As New SqlCommandBuilder(daSQL)
            daSQL.Fill(dsSQL)
            If dsSQL.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dsSQL.Tables(0).Rows.Count - 1
                    cmb.Items.Add(Trim(dsSQL.Tables(0).Rows(i).Item(fld)))
                    arr(i) = dsSQL.Tables(0).Rows(i).Item(kod)
                Next
                cmb.SelectedIndex = 0
            Else
                cmb.Enabled = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Opens the license card of the selected installation. The dialog receives the license code
    ''' through the global strKodLicense.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If lsv1.SelectedItems.Count > 0 Then


            Dim sKL As String
            ' Joining through tblLicense returns a code only when that license row actually
            ' exists.
            sKL = tblCommand1("SELECT tblSprProgramms.fldKodLicense FROM tblProgramms, tblSprProgramms, tblLicense WHERE tblProgramms.fldKodProgramm=tblSprProgramms.fldKodProgramm AND tblSprProgramms.fldKodLicense=tblLicense.fldKodLicense AND tblProgramms.fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' ")


            If sKL <> "" Then

                If sKL <> "xxx" Then
                    strKodLicense = sKL
                    Dim frmShowLic As New frmShowLicenseDetail
                    frmShowLic.ShowDialog(Me)
                Else
                    MsgBox("Сведения о лицензии не найдены.", MsgBoxStyle.Information, s2)
                End If
            Else
                MsgBox("Сведения о лицензии не найдены.", MsgBoxStyle.Information, s2)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Opens the program catalogue in selection mode, then rebuilds cmbSprProg and its code array
    ''' and reselects either the entry chosen in the dialog or the previous one.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click


        Dim sTable As String = "tblSprProgramms" 'Название таблицы справочника
        Dim cmbSpr As ComboBox = cmbSprProg 'Выпадающий список, который надо обновить
        ' Arrays are reference types, so ArrCmb is arrSprProg itself and the refill below writes
        ' straight into the form's array.
        Dim ArrCmb As String() = arrSprProg 'Массив кодов, который соответствует выпадающему списку
        Dim sFld As String = "fldNameProg" 'Поле, по которому будет производиться сортировка
        Dim sKod As String = "fldKodProgramm" 'Поле, которое является ключом в таблице

        ' These globals configure frmSprPrograms. After it closes, PSprKod holds a chosen code, or
        ' is still "xxx" if nothing was chosen.
        PEnableSprSele = True 'Разрешение выбора из справочника
        SprNameTable = sTable 'Название таблицы
        PSprCmb = cmbSpr 'Справочник для заполнения
        PSprKod = "xxx" 'Код поиска
        PSprName = cmbSpr.SelectedItem 'Название строки

        Dim frmS As New frmSprPrograms
        frmS.ShowDialog(Me)

        ' The current code is captured before the combo is cleared, so the same catalogue entry
        ' can be reselected afterwards.
        Dim sNew As String = ArrCmb(cmbSpr.SelectedIndex)

        'Обновляем данные в комбобоксе
        Dim ds As New DataSet
        If TypeOfVersion = "0" Then
            Dim da As New OleDbDataAdapter("select * from " & sTable & " order by " & sFld, New OleDbConnection(S_Con))
            Dim cm As New OleDbCommandBuilder(da)

            da.Fill(ds, sTable)
        End If

        If TypeOfVersion = "1" Then
            Dim da As New SqlDataAdapter("select * from " & sTable & " order by " & sFld, New SqlConnection(S_Con1))
            Dim cm As New SqlCommandBuilder(da)

            da.Fill(ds, sTable)
        End If

        Dim i As Integer = 0

        cmbSpr.Items.Clear()

        If ds.Tables(sTable).Rows.Count > 0 Then
            ' Unlike fill_cmb, the names are added without Trim.
            For Each dr As DataRow In ds.Tables(sTable).Rows

                cmbSpr.Items.Add(dr.Item(sFld))
                ArrCmb(i) = dr.Item(sKod)
                i = i + 1

            Next
        Else
            cmbSpr.Enabled = False
        End If

        ' A code chosen in the dialog takes precedence over the previously selected one.
        If PSprKod <> "xxx" Then
            set_indexM(ArrCmb, PSprKod, cmbSpr)
        Else
            set_indexM(ArrCmb, sNew, cmbSpr)
        End If

        ' The selection-mode globals are reset so that other forms opening the catalogue do not
        ' inherit them.
        PEnableSprSele = False
        PSprKod = "xxx"
    End Sub
    ''' <summary>
    ''' Refreshing the supplier combo and arrSupp is delegated to ShowSprX, which receives the
    ''' supplier table, key field and sort field.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sTable As String = "tblSprSupplier" 'Название таблицы справочника
        Dim sKod As String = "fldKodSupplier" 'Поле, которое является ключом в таблице
        Dim sFld As String = "fldName" 'Поле, по которому будет производиться сортировка
        ShowSprX(sTable, sKod, sFld, Me, cmbSupp, arrSupp)
    End Sub
    ''' <summary>
    ''' Lets the user choose the responsible person. frmSprMol reads the start code from StrKodMol
    ''' and reports a choice through enable_SelectMol and StrKodMol.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        StrKodMol = txtMol.Tag
        enable_SelectMol = False
        EnableShowMol = True
        Dim frm As New frmSprMol
        frm.ShowDialog(Me)
        EnableShowMol = False
        Dim NameMol As String = ""
        ' The name and Tag change only if a person was chosen and the name lookup returns
        ' something. Otherwise the previous person stays.
        If enable_SelectMol = True Then
            NameMol = ret_NameSelect(" FROM tblSprPeople, tblSprMolPeople WHERE tblSprMolPeople.fldKodMol='" + SqlStr(StrKodMol) + "' AND tblSprMolPeople.fldKodPeople=tblSprPeople.fldKodPeople ")
            If NameMol <> "" Then
                txtMol.Text = NameMol
                txtMol.Tag = StrKodMol
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the responsible person and stores the "xxx" no-person marker, which save then writes
    ''' to fldKodMol.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        txtMol.Text = EmptyString
        txtMol.Tag = "xxx"
    End Sub
    ''' <summary>
    ''' Exports the full list for this place and person, with the same per-user restriction as the
    ''' form, to an Excel sheet built from a template.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim errr As Exception
        Try
            ds.Clear()
        Catch errr

        End Try

        Dim NameTable As String = "tblProg"
        Dim NameTamplate As String = "SelePrograms.xlt"
        Dim NameSheet As String = "Data"

        ' This is the same per-user filter as in init_comp, so the export contains the same
        ' records as the list.
        Dim sAnd1 As String = ""
        If NameGr <> Str_Name_Adm Then
            If PEnableShow = False Then
                sAnd1 = " AND tblProgramms.fldUser='" + Replace(UsName, "'", "''") + "' "
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        If TypeOfVersion = "0" Then
            da.SelectCommand.CommandText = "SELECT " + sF + ", " + sF1 + " FROM " + sFrom + " WHERE " + sAnd + sAnd1 + sOr
            da.Fill(ds, "tblProg")
        End If

        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = "SELECT " + sF + ", " + sF1 + " FROM " + sFrom + " WHERE " + sAnd + sAnd1 + sOr
            daSQL.Fill(ds, "tblProg")
        End If

        ' The "tblProg" table is passed together with the template name, the sheet name and the
        ' remaining arguments to Export_At_Excel.
        Call Export_At_Excel(NameTamplate, NameSheet, ds, NameTable, 10, 7, True, False)

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Once the price passes test_int, the foreign-currency price is recalculated from the current
    ''' rate.
    ''' </summary>
    Private Sub txtPrice_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        Dim f As Boolean = test_int(txtPrice)
        If f = True Then Call trans_sumU()
    End Sub
    ''' <summary>
    ''' Derives the rate from the two prices: price 300 and currency price 10 give a rate of 30.00.
    ''' A zero currency price gives a rate of 0 instead of a division error.
    ''' </summary>
    Private Sub txtPriceU_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPriceU.Leave
        Dim f As Boolean = test_int(txtPriceU)
        If f = True Then
            Dim f1 As Boolean = test_int(txtPrice)
            If f1 = True Then
                ' The Text values are converted implicitly to numbers for the comparison and the
                ' division.
                If txtPriceU.Text <> 0 Then
                    txtCourseU.Text = Math.Round((txtPrice.Text / txtPriceU.Text), 2)
                Else
                    txtCourseU.Text = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only test_int is run on this field. Nothing else depends on it.
    ''' </summary>
    Private Sub txtPrice1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice1.Leave
        Dim f As Boolean = test_int(txtPrice1)
    End Sub
    ''' <summary>
    ''' A new rate recalculates the currency price from the price.
    ''' </summary>
    Private Sub txtCourseU_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCourseU.Leave
        Dim f As Boolean = test_int(txtCourseU)
        If f = True Then
            Call trans_sumU()
        End If
    End Sub
    ''' <summary>
    ''' Currency price = price / rate, rounded to 2 decimals. For example, 300 / 28.5 = 10.526...
    ''' becomes 10.53. A zero rate gives 0.
    ''' </summary>
    Private Sub trans_sumU()
        Dim f As Boolean = test_int(txtCourseU)
        If f = True Then
            If txtCourseU.Text <> 0 Then
                txtPriceU.Text = Math.Round((txtPrice.Text / txtCourseU.Text), 2)
            Else
                txtPriceU.Text = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the selected installation to another person chosen in frmShowPeople. The place is
    ''' written as "xxx", and the setup date becomes today.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim frm As frmShowPeople
        If lsv1.SelectedItems.Count > 0 Then

            ' Global selection state is reset before the dialog, so a stale choice from an earlier
            ' call is not taken as a new one.
            strKodPeople = "xxx"
            enable_SelectPeople = False

            Me.Cursor = Cursors.WaitCursor

            EnSeekPeople = False

            frm = New frmShowPeople
            frm.ShowDialog(Me)

            Me.Cursor = Cursors.Default

            If enable_SelectPeople = True Then
                enable_SelectPeople = False

                ' The old owner is read before the update so that it can be compared with the new
                ' choice afterwards.
                Dim oldKodPeople As String = tblCommand1("SELECT fldKodPeople FROM tblProgramms WHERE fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' ")

                UpdateProgramms(lsv1.SelectedItems(0).Tag, "xxx", strKodPeople, Today)
                txtDateSetup.Value = Today.ToShortDateString
                lsv1.SelectedItems(0).SubItems(2).Text = Today.ToShortDateString

                ' The item is removed from the list when the owner changed or had no value, since
                ' the record may no longer match this form's filter.
                If oldKodPeople = "" Or oldKodPeople = "xxx" Or oldKodPeople <> strKodPeople Then
                    Call delRowFromLsv1()
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Moves the selected installation to another place chosen in frmShowPlace. The person is
    ''' written as "xxx", and the setup date becomes today.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim frm As frmShowPlace
        If lsv1.SelectedItems.Count > 0 Then

            strKodPlace = "xxx"
            enable_SelectPlace = False

            Me.Cursor = Cursors.WaitCursor

            EnSeekPlace = False
            frm = New frmShowPlace
            frm.ShowDialog(Me)

            Me.Cursor = Cursors.Default

            If enable_SelectPlace = True Then
                enable_SelectPlace = False
                Dim oldKodPlace As String = tblCommand1("SELECT fldKodPlace FROM tblProgramms WHERE fldKodProg='" + SqlStr(lsv1.SelectedItems(0).Tag) + "' ")

                ' The new place is written together with today's date as the setup date, and the
                ' screen fields are updated to match.
                UpdateProgramms(lsv1.SelectedItems(0).Tag, strKodPlace, "xxx", Today)

                txtDateSetup.Value = Today.ToShortDateString
                lsv1.SelectedItems(0).SubItems(2).Text = Today.ToShortDateString

                ' The list item is dropped when the place changed or the old place had no value.
                If oldKodPlace = "" Or oldKodPlace = "xxx" Or oldKodPlace <> strKodPlace Then
                    Call delRowFromLsv1()
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Removes the selected item and selects the item now at the same index, or the new last item.
    ''' With an empty list nothing is selected.
    ''' </summary>
    Private Sub delRowFromLsv1()
        Dim c1 As Integer
        c1 = lsv1.SelectedItems(0).Index
        lsv1.SelectedItems(0).Remove()
        ' For example, removing index 2 of 3 items leaves 2, so index 1 is selected.
        If c1 <= lsv1.Items.Count - 1 Then
            lsv1.Items(c1).Selected = True

        Else
            If lsv1.Items.Count > 0 Then
                lsv1.Items(lsv1.Items.Count - 1).Selected = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the place, person and setup date of one tblProgramms row, found by its key, through
    ''' the editable adapter.
    ''' </summary>
    Private Sub UpdateProgramms(ByVal kProg As String, ByVal kPlace As String, ByVal kPeople As String, ByVal dSetup As DateTime)
        Dim dr As DataRow
        ' Only this table's rows are cleared, so "tblProg" stays as it is while Rows(0) below is
        ' the freshly fetched row.
        ds.Tables("tblProgramms").Rows.Clear()

        If TypeOfVersion = "0" Then
            'Подключаемся ко всем программам
            da2.SelectCommand.CommandText = "SELECT * FROM tblProgramms WHERE fldKodProg='" + SqlStr(kProg) + "' "
            da2.Fill(ds, "tblProgramms")
        End If

        If TypeOfVersion = "1" Then
            'Подключаемся ко всем программам
            daSQL2.SelectCommand.CommandText = "SELECT * FROM tblProgramms WHERE fldKodProg='" + SqlStr(kProg) + "' "
            daSQL2.Fill(ds, "tblProgramms")
        End If

        If ds.Tables("tblProgramms").Rows.Count > 0 Then
            dr = ds.Tables("tblProgramms").Rows(0)
            dr("fldKodPlace") = kPlace
            dr("fldKodPeople") = kPeople
            ' Converting through ToShortDateString drops the time of day, so only the date is
            ' stored.
            dr("fldDateSetup") = CDate(dSetup.ToShortDateString)
            If TypeOfVersion = "0" Then
                Call update_table(ds, da2, "tblProgramms", "fldKodProg", dr, True, 1)
            End If

            If TypeOfVersion = "1" Then
                Call update_table(ds, daSQL2, "tblProgramms", "fldKodProg", dr, 1)
            End If

        End If


    End Sub

    ''' <summary>
    ''' Doubles single quotes so that a value can be placed inside a quoted SQL literal. For
    ''' example, O'Neil becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlStr(ByVal value As Object) As String
        Return Replace(Convert.ToString(value), "'", "''")
    End Function

    ''' <summary>
    ''' Opens the help page whose path is held in instr_fileProgr.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        show_html(instr_fileProgr)
    End Sub

#End Region

End Class

' Keeps the planned service work for the current device (strKodDevice) and the staff assigned to
' each plan. It talks to the database through OLE DB or SqlClient, chosen by TypeOfVersion.
' init_comp builds adapters, fills the service combo, sets up both lists and loads the plans the
' user may see. Selecting a plan in lsv1 reloads its editor fields and its staff rows in lsv2. The
' buttons add, save and delete plans and open the history dialog. Staff pay is edited by
' relabelling lsv2 items, and the done flag by pressing an item's check box.
Imports System.Drawing.Color
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms

Imports Microsoft


Public Class frmSprPlan
    Inherits parent


    ''' <summary>
    ''' OLE DB connection, used only when TypeOfVersion is "0"; cSQL1 plays the same part when it is
    ''' "1".
    ''' </summary>
    Private c1 As OleDbConnection
    ''' <summary>
    ''' Adapter roles, shared by the SqlClient set: da reads the service directory and is later
    ''' reused for single-plan lookups. da1 reads plans joined with service names. da2 reads plain
    ''' tblPlanService rows into ds1 for add and save. da3 reads one tblPlanServicePeople row into
    ''' ds2. da4 reads staff joined with their person records.
    ''' </summary>
    Private da As OleDbDataAdapter, da1 As OleDbDataAdapter, da2 As OleDbDataAdapter
    Private da3 As OleDbDataAdapter, da4 As OleDbDataAdapter
    ''' <summary>
    ''' Each builder is tied to the adapter with the same suffix and supplies the insert, update and
    ''' delete commands when that adapter's table is saved.
    ''' </summary>
    Private cm As OleDbCommandBuilder, cm1 As OleDbCommandBuilder, cm2 As OleDbCommandBuilder
    Private cm3 As OleDbCommandBuilder, cm4 As OleDbCommandBuilder

    Private cSQL1 As SqlConnection
    ''' <summary>
    ''' SqlClient twins of da..da4, built only when TypeOfVersion is "1" and always used in the "1"
    ''' branches.
    ''' </summary>
    Private daSQL As SqlDataAdapter, daSQL1 As SqlDataAdapter, daSQL2 As SqlDataAdapter
    Private daSQL3 As SqlDataAdapter, daSQL4 As SqlDataAdapter
    Private cmSQL As SqlCommandBuilder, cmSQL1 As SqlCommandBuilder, cmSQL2 As SqlCommandBuilder
    Private cmSQL3 As SqlCommandBuilder, cmSQL4 As SqlCommandBuilder

    ''' <summary>
    ''' ds holds the service directory as table 0 plus the joined plan rows. ds1 holds
    ''' tblPlanService rows being added or saved. ds2 holds plan-staff rows as table 0 plus the
    ''' staff join results; it is cleared and refilled by almost every handler.
    ''' </summary>
    Private ds As New DataSet(), ds1 As New DataSet(), ds2 As New DataSet()
    Private iml1, iml2 As ImageList
    ''' <summary>
    ''' dr is a field, not a local, so lsv1_SelectedIndexChanged overwrites it with the row it
    ''' loads. Any handler that selects an lsv1 item can find dr changed afterwards.
    ''' </summary>
    Private dr, dr1, dr2 As DataRow
    ''' <summary>
    ''' Permission flags from GlobAccess: ArrGlF for tblPlanService (index 0 gates loading the list,
    ''' 1 to 3 the delete, add and save buttons), ArrGlF1 for tblHistoryService (index 0 gates the
    ''' history button).
    ''' </summary>
    Private ArrGlF(3) As Boolean, ArrGlF1(3) As Boolean
    ''' <summary>
    ''' Service codes in the same order as the items of cmb, so arr(cmb.SelectedIndex) is the code
    ''' of the chosen service; room for 20001 codes.
    ''' </summary>
    Private arr(20000) As String

    ''' <summary>
    ''' The lsv2 item under the last mouse press, or Nothing when the press hit empty space.
    ''' </summary>
    Private mListViewItem As ListViewItem = Nothing

    ''' <summary>
    ''' init_comp runs after InitializeComponent because it fills and configures the designer's
    ''' controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        init_comp()

    End Sub

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit inside a quoted SQL literal; for example
    ''' O'Neil becomes O''Neil. Null input yields an empty string through Convert.ToString.
    ''' </summary>
    Private Function SqlStr(ByVal value As Object) As String
        Return Replace(Convert.ToString(value), "'", "''")
    End Function


    ''' <summary>
    ''' One-time setup: opens the chosen backend's adapters, fills the service combo and its code
    ''' array, and builds the list columns. It then applies permissions and lists the device's plans
    ''' that the user is allowed to see.
    ''' </summary>
    Private Sub init_comp()

        AddHandler tNote.Leave, AddressOf RefrTxt
        AddHandler txtHar.Leave, AddressOf RefrTxt
        AddHandler txtOperator.Leave, AddressOf RefrTxt

        ' Only "0" and "1" create adapters; "0" uses S_Con with OLE DB, "1" uses S_Con1 with
        ' SqlClient.
        If TypeOfVersion = "0" Then
            c1 = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblSprService ", c1)
            cm = New OleDbCommandBuilder(da)
            ' Filling without a table name creates a table called "Table". The service directory
            ' is still ds.Tables(0) in both branches, which is how it is read below.
            da.Fill(ds)

            ' Loads every plan of the current device together with its service record, so the list
            ' can show the service name.
            da1 = New OleDbDataAdapter("select tblPlanService.*, tblSprService.* from tblPlanService,tblSprService where tblPlanService.fldKodService=tblSprService.fldKodService and tblPlanService.fldKodDevice='" & SqlStr(strKodDevice) & "' ", c1)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblPlanService")

            ' Only the column layout of ds1.Tables(0) is relied on later; the add and save
            ' handlers clear it or refill it by key before use.
            da2 = New OleDbDataAdapter("select * from tblPlanService ", c1)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds1)

            ' Filtering on the literal key 'xxx' gives ds2 a tblPlanServicePeople table with its
            ' columns, and no rows unless a row has that key. That table stays ds2.Tables(0) for
            ' the handlers below.
            da3 = New OleDbDataAdapter("select * from tblPlanServicePeople where fldKodPlanServicePeople='xxx' ", c1)
            cm3 = New OleDbCommandBuilder(da3)
            da3.Fill(ds2)

            ' Same 'xxx' filter: this only sets up the join's columns. The add handler later
            ' repoints da4 at the real device.
            da4 = New OleDbDataAdapter("select tblDeviceServicePeople.*, tblSprServicePeople.*, tblSprPeople.* from tblDeviceServicePeople, tblSprServicePeople, tblSprPeople where tblDeviceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblDeviceServicePeople.fldKodDevice='xxx' ", c1)

            cm4 = New OleDbCommandBuilder(da4)
            da4.Fill(ds2, "tblDeviceServicePeople")
        End If

        If TypeOfVersion = "1" Then
            cSQL1 = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblSprService ", cSQL1)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprService")

            daSQL1 = New SqlDataAdapter("select tblPlanService.*, tblSprService.* from tblPlanService,tblSprService where tblPlanService.fldKodService=tblSprService.fldKodService and tblPlanService.fldKodDevice='" & SqlStr(strKodDevice) & "' ", cSQL1)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblPlanService")

            daSQL2 = New SqlDataAdapter("select * from tblPlanService ", cSQL1)
            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds1, "tblPlanService")

            daSQL3 = New SqlDataAdapter("select * from tblPlanServicePeople where fldKodPlanServicePeople='xxx' ", cSQL1)
            cmSQL3 = New SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds2, "tblPlanServicePeople")

            daSQL4 = New SqlDataAdapter("select tblDeviceServicePeople.*, tblSprServicePeople.*, tblSprPeople.* from tblDeviceServicePeople, tblSprServicePeople, tblSprPeople where tblDeviceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblDeviceServicePeople.fldKodDevice='xxx' ", cSQL1)
            cmSQL4 = New SqlCommandBuilder(daSQL4)
            daSQL4.Fill(ds2, "tblDeviceServicePeople")

        End If


        ' i tracks the position in arr that matches the combo item just added.
        Dim i As Integer = 0

        If ds.Tables(0).Rows.Count > 0 Then
            For Each dr In ds.Tables(0).Rows
                cmb.Items.Add(dr("fldNameService"))
                arr(i) = dr("fldKodService")
                i += 1
            Next
            ' Preselecting the first service means cmb.SelectedIndex is valid for the add and save
            ' handlers when the directory has rows.
            If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
        Else
            ' With no services the combo stays at index -1, so Button3_Click exits at once.
            cmb.Enabled = False
        End If

        iml1 = New ImageList()
        iml1.Images.Add(p.Image)

        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        lsv1.Columns.Add("Начало работ", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("Окончание работ", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("Вид обслуживания", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Описание работ", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Стоимость", 100, HorizontalAlignment.Right)
        lsv1.Columns.Add("Примечание", 350, HorizontalAlignment.Left)

        iml2 = New ImageList()
        iml2.Images.Add(p1.Image)

        lsv2.SmallImageList = iml2
        lsv2.View = View.Details
        lsv2.Columns.Add("Зар.плата", 100, HorizontalAlignment.Right)
        lsv2.Columns.Add("Сотрудник", 350, HorizontalAlignment.Left)
        lsv2.Columns.Add("Дата модификации", 120, HorizontalAlignment.Left)
        lsv2.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv2.Columns.Add("Оператор", 170, HorizontalAlignment.Left)

        txtOperator.Text = "?"
        txtPay.Text = 0
        tNote.Text = "?"
        txtHar.Text = "?"
        txtPrice.Text = 0

        ' GlobAccess gives one flag per index. Indexes 0 to 3 are read below for tblPlanService
        ' and index 0 for tblHistoryService.
        ArrGlF = GlobAccess("tblPlanService")
        ArrGlF1 = GlobAccess("tblHistoryService")

        Button2.Visible = ArrGlF(1)
        Button3.Visible = ArrGlF(2)
        Button1.Visible = ArrGlF(3)
        Button5.Visible = ArrGlF1(0)

        ' s holds the six column texts of one lsv1 row, in header order.
        Dim s(5) As String, l_Add As Boolean = False
        ' Without the first flag no plans are listed at all, and the read isn't recorded with
        ' setMagazineRead.
        If ArrGlF(0) Then
            If ds.Tables("tblPlanService").Rows.Count > 0 Then
                For Each dr In ds.Tables("tblPlanService").Rows
                    If TypeOfVersion = "0" Then
                        ' A plan is shown when the user is in the Str_Name_Adm group, when
                        ' PEnableShow is set, or when fldUser equals UsName ignoring case and
                        ' outer spaces. For example, a row with " IVANOV " is shown to user
                        ' "ivanov". The OLE DB join reports columns held by both tables under a
                        ' table-prefixed name, so that branch reads tblPlanService.fldUser.
                        If NameGr <> Str_Name_Adm And Not PEnableShow And UCase(dr("tblPlanService.fldUser").ToString.Trim) <> UCase(UsName.Trim) Then
                            l_Add = False
                        Else
                            l_Add = True
                        End If
                    End If

                    If TypeOfVersion = "1" Then
                        If NameGr <> Str_Name_Adm And Not PEnableShow And UCase(dr("fldUser").ToString.Trim) <> UCase(UsName.Trim) Then
                            l_Add = False
                        Else
                            l_Add = True
                        End If
                    End If

                    If l_Add Then

                        s(0) = CDate(dr("fldD1")).ToShortDateString
                        s(1) = CDate(dr("fldD2")).ToShortDateString
                        s(2) = dr("fldNameService")
                        s(3) = dr("fldHar")
                        s(4) = dr("fldPrice")
                        ' fldNote exists in both joined tables. Each branch reads the plan's own
                        ' note under the name its provider gives it.
                        If TypeOfVersion = "0" Then s(5) = dr("tblPlanService.fldNote")
                        If TypeOfVersion = "1" Then s(5) = dr("fldNote")

                        Dim lv As New ListViewItem(s, 0)
                        ' The plan key in Tag is what every later lookup, save and delete uses to
                        ' find the row.
                        lv.Tag = dr("fldKodPlan")
                        lsv1.Items.Add(lv)
                    End If

                Next
                ' Selecting the first plan raises lsv1_SelectedIndexChanged, which fills the
                ' editor fields and the staff list.
                If lsv1.Items.Count > 0 Then lsv1.Items(0).Selected = True
            End If
            setMagazineRead("tblPlanService")
        End If

    End Sub

    ''' <summary>
    ''' Adds a plan from the editor fields. It saves the row, rereads it joined with its service to
    ''' add a list item, then creates one plan-staff row for every staff member linked to the device
    ''' and saves each one.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' No selected service means no code to store, so nothing is added.
        If cmb.SelectedIndex < 0 Then Exit Sub

        If TypeOfVersion = "0" Then da2.SelectCommand.CommandText = "select * from tblPlanService where fldKodPlan='xxx' "
        If TypeOfVersion = "1" Then daSQL2.SelectCommand.CommandText = "select * from tblPlanService where fldKodPlan='xxx' "

        Try
            ' Emptying ds1 first leaves the new row as the only one in the table handed to
            ' update_table. Clearing is wrapped in Try so a missing table doesn't stop the add.
            ds1.Tables(0).Clear()
        Catch ex As Exception
        End Try

        ' NewRow from ds1's own table gives the row exactly the tblPlanService columns.
        dr = ds1.Tables(0).NewRow

        ' fldKodPlan is read back after add_tmp and the save: it drives the requery, the list
        ' item's Tag and every staff row's link, so it must be set by then.
        add_tmp(dr, "fldKodPlan")
        dr("fldD1") = Add_RecDate(txtD1)
        dr("fldD2") = Add_RecDate(txtD2)
        ' The combo index maps straight into arr, giving the service code rather than its display
        ' name.
        dr("fldKodService") = arr(cmb.SelectedIndex)

        ' An empty operator box is stored as "?", the same placeholder the form shows by default.
        If txtOperator.Text = "" Then
            dr("fldOperator1") = "?"
        Else
            dr("fldOperator1") = txtOperator.Text
        End If
        dr("fldNote") = tNote.Text
        dr("fldHar") = txtHar.Text

        dr("fldKodDevice") = strKodDevice
        dr("fldPay1") = txtPay.Text
        dr("fldPrice") = txtPrice.Text

        add_Row1(ds1, dr, 0, "fldKodPlan")
        ' The OLE DB call passes an extra False that the SqlClient call doesn't.
        If TypeOfVersion = "0" Then update_table(ds1, da2, "tblPlanService", "fldKodPlan", dr, False, 1)
        If TypeOfVersion = "1" Then update_table(ds1, daSQL2, "tblPlanService", "fldKodPlan", dr, 1)

        Try
            ds.Tables("tblPlanService").Clear()
        Catch ex As Exception
        End Try

        If TypeOfVersion = "0" Then
            ' Rereading the saved plan by its key with the service join gives the service name and
            ' the values as stored, which the new list item is built from.
            da1.SelectCommand.CommandText = "select tblPlanService.*, tblSprService.* from tblPlanService,tblSprService where tblPlanService.fldKodService=tblSprService.fldKodService and tblPlanService.fldKodPlan='" & SqlStr(dr("fldKodPlan")) & "' "
            da1.Fill(ds, "tblPlanService")
        End If

        If TypeOfVersion = "1" Then
            daSQL1.SelectCommand.CommandText = "select tblPlanService.*, tblSprService.* from tblPlanService,tblSprService where tblPlanService.fldKodService=tblSprService.fldKodService and tblPlanService.fldKodPlan='" & SqlStr(dr("fldKodPlan")) & "' "
            daSQL1.Fill(ds, "tblPlanService")
        End If


        Dim s(5) As String
        If ds.Tables("tblPlanService").Rows.Count > 0 Then
            s(0) = CDate(ds.Tables("tblPlanService").Rows(0)("fldD1")).ToShortDateString
            s(1) = CDate(ds.Tables("tblPlanService").Rows(0)("fldD2")).ToShortDateString
            s(2) = ds.Tables("tblPlanService").Rows(0)("fldNameService")
            s(3) = ds.Tables("tblPlanService").Rows(0)("fldHar")
            s(4) = ds.Tables("tblPlanService").Rows(0)("fldPrice")
            If TypeOfVersion = "0" Then s(5) = ds.Tables("tblPlanService").Rows(0)("tblPlanService.fldNote")
            If TypeOfVersion = "1" Then s(5) = ds.Tables("tblPlanService").Rows(0)("fldNote")

            Dim lv As New ListViewItem(s, 0)
            lv.Tag = dr("fldKodPlan")
            lsv1.Items.Add(lv)
            ' Selecting the new item raises lsv1_SelectedIndexChanged, which reloads the editor
            ' and the staff list for it.
            lsv1.Items(lsv1.Items.Count - 1).Selected = True
        End If

        Try
            ' DataSet.Clear empties every table in ds2 but keeps their columns, so ds2.Tables(0)
            ' can still make plan-staff rows.
            ds2.Clear()
        Catch ex As Exception
        End Try

        If TypeOfVersion = "0" Then
            ' Finds every staff assignment linked to this device; each becomes a plan-staff row
            ' for the new plan.
            da4.SelectCommand.CommandText = "select tblDeviceServicePeople.*, tblSprServicePeople.*, tblSprPeople.*  from tblDeviceServicePeople, tblSprServicePeople, tblSprPeople where tblDeviceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblDeviceServicePeople.fldKodDevice='" & SqlStr(strKodDevice) & "' "
            da4.Fill(ds2, "tblDeviceServicePeople")
        End If
        If TypeOfVersion = "1" Then
            daSQL4.SelectCommand.CommandText = "select tblDeviceServicePeople.*, tblSprServicePeople.*, tblSprPeople.* from tblDeviceServicePeople, tblSprServicePeople, tblSprPeople where tblDeviceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblDeviceServicePeople.fldKodDevice='" & SqlStr(strKodDevice) & "' "
            daSQL4.Fill(ds2, "tblDeviceServicePeople")
        End If

        Dim z(4) As String
        ' For example, a device with three linked staff gives three new plan-staff rows, each
        ' saved on its own and each shown as one lsv2 item.
        For Each dr2 In ds2.Tables("tblDeviceServicePeople").Rows

            dr1 = ds2.Tables(0).NewRow
            add_tmp(dr1, "fldKodPlanServicePeople")
            dr1("fldKodPlan") = dr("fldKodPlan")
            ' New assignments start with zero pay and unchecked; both are changed later from lsv2
            ' by relabelling an item or pressing its check box.
            dr1("fldPay") = 0
            dr1("fldCheck") = False
            If TypeOfVersion = "0" Then dr1("fldKodServicePeople") = dr2("tblDeviceServicePeople.fldKodServicePeople")
            If TypeOfVersion = "1" Then dr1("fldKodServicePeople") = dr2("fldKodServicePeople")

            add_Row1(ds2, dr1, 0, "fldKodPlanServicePeople")
            If TypeOfVersion = "0" Then update_table(ds2, da3, "tblPlanServicePeople", "fldKodPlanServicePeople", dr1, False, 1)
            If TypeOfVersion = "1" Then update_table(ds2, daSQL3, "tblPlanServicePeople", "fldKodPlanServicePeople", dr1, 1)

            ' The staff column joins fldFio, fldDol, fldAdr and fldNetName with commas. Pay is in
            ' column 0 so it is the item text that label editing changes.
            z(1) = dr2("fldFio") + ", " + dr2("fldDol") + ", " + dr2("fldAdr") + ", " + dr2("fldNetName")
            z(0) = dr1("fldPay")
            ' Change date, user and operator are read back from the saved row rather than set
            ' here.
            z(2) = dr1("fldChange")
            z(3) = dr1("fldUser")
            z(4) = dr1("fldOperator")

            Dim lv As New ListViewItem(z, 0)
            lv.Tag = dr1("fldKodPlanServicePeople")
            lsv2.Items.Add(lv)
        Next

        ' Focus returns to the plan list, so keyboard navigation continues from the new item.
        lsv1.Select()

    End Sub

    ''' <summary>
    ''' Button3 and Button1 copy txtPay.Text into fldPay1 unconverted, so whatever test_int leaves
    ''' in the box is what gets saved.
    ''' </summary>
    Private Sub txtPay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPay.Leave
        test_int(txtPay)
    End Sub

    ''' <summary>
    ''' Same as the pay box: txtPrice.Text goes into fldPrice and the list's price column as it
    ''' stands after test_int.
    ''' </summary>
    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        test_int(txtPrice)
    End Sub

    ''' <summary>
    ''' Deletes the selected plan and its staff rows on a fresh connection. When history rows point
    ''' at the plan, the user chooses between deleting them too or keeping them unlinked.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim L_Add As Boolean = False, L_Add1 As Boolean = False
        If lsv1.SelectedItems.Count <= 0 Then Exit Sub

        If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then

            ' Declared as Object so the same late-bound calls work on an OleDbCommand or a
            ' SqlCommand.
            Dim cmd As Object = Nothing

            If TypeOfVersion = "0" Then cmd = New OleDbCommand("select * from tblHistoryService where fldKodPlan='xxx' ", New OleDbConnection(S_Con))
            If TypeOfVersion = "1" Then cmd = New SqlCommand("select * from tblHistoryService where fldKodPlan='xxx' ", New SqlConnection(S_Con1))

            cmd.CommandText = "select * from tblHistoryService where fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
            ' ExecuteScalar returns the first column of the first history row, or Nothing when
            ' there is none. In VB's late-bound comparison Nothing equals "", so a plan without
            ' history skips the question and is simply deleted.
            If cmd.ExecuteScalar <> "" Then
                ' OK sets both flags, so history is deleted with the plan. Cancel sets only L_Add,
                ' so the plan still goes and its history is kept.
                If MsgBox("За плановыми работами закреплены фактические." + vbCr + "Вы хотите вместе с плановыми работами, также," + vbCr + " удалить и фактические? Иначе, они будут оставлены.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, " Внимание ...") = MsgBoxResult.Ok Then L_Add = True : L_Add1 = True Else L_Add = True
            Else
                L_Add = True
            End If

            If L_Add Then

                ' setMagazineDele is called while the plan row still exists in the database.
                setMagazineDele("tblPlanService", Nothing, lsv1.SelectedItems(0).Tag)

                ' The plan row goes first, then its plan-staff rows by the same key, then the
                ' history by the user's choice.
                cmd.CommandText = "delete from tblPlanService where fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                cmd.ExecuteNonQuery()

                cmd.CommandText = "delete from tblPlanServicePeople where fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                cmd.ExecuteNonQuery()


                If L_Add1 Then

                    cmd.CommandText = "delete from tblHistoryService where fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                    If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                    If cmd.ExecuteNonQuery() Then

                    End If

                Else

                    ' Kept history is detached by moving its fldKodPlan to the literal 'xxx', so
                    ' no history row still names the deleted plan's key.
                    cmd.CommandText = "update tblHistoryService set fldKodPlan='xxx' where fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                    If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
                    cmd.ExecuteNonQuery()

                End If

                ' The staff list belonged to the deleted plan; it is refilled when the next plan
                ' is selected below.
                lsv2.Items.Clear()

                ' Keeps the selection at the same position. For example, removing index 2 of five
                ' items selects the old fourth item, now at index 2. Removing index 4 of five
                ' selects the new last item at index 3.
                Dim i As Integer = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()

                If i <= lsv1.Items.Count - 1 Then
                    lsv1.Items(i).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If

                ' With the list empty no selection event refills the editor, so the fields go back
                ' to the defaults set in init_comp.
                If lsv1.Items.Count = 0 Then
                    txtHar.Text = "?"
                    tNote.Text = "?"
                    txtPrice.Text = 0
                    txtOperator.Text = "?"
                    txtPay.Text = 0
                    tUser.Text = ""
                    tOperator.Text = ""
                    tChange.Text = ""
                End If

            End If

            ' The connection is created per call and disposed here once the deletes are done.
            cmd.Connection.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Each header click installs a comparer for that column and lets Mset_header update the header
    ''' of the clicked list.
    ''' </summary>
    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, DirectCast(sender, ListView))
    End Sub


    ''' <summary>
    ''' Loads the selected plan into the editor and its staff into lsv2. It enables save and delete
    ''' by ownership and permissions, and drops the item if the plan no longer exists in the
    ''' database.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged

        If lsv1.SelectedItems.Count > 0 Then

            Dim i As Integer
            Try
                ds.Tables("tblPlanService").Clear()
            Catch ex As Exception
            End Try

            If TypeOfVersion = "0" Then
                ' da, first built for the service directory, is repointed here at one plan with
                ' its service join. Its select stays changed after this, which is harmless because
                ' the directory is read only in init_comp.
                da.SelectCommand.CommandText = " select tblPlanService.*, tblSprService.* from tblPlanService,tblSprService where tblPlanService.fldKodService=tblSprService.fldKodService and tblPlanService.fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                da.Fill(ds, "tblPlanService")
            End If

            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = " select tblPlanService.*, tblSprService.* from tblPlanService,tblSprService where tblPlanService.fldKodService=tblSprService.fldKodService and tblPlanService.fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                daSQL.Fill(ds, "tblPlanService")
            End If

            If ds.Tables("tblPlanService").Rows.Count > 0 Then

                dr = ds.Tables("tblPlanService").Rows(0)

                Set_RecDate(dr("fldD1"), txtD1)
                Set_RecDate(dr("fldD2"), txtD2)

                ' The plan's service code picks the matching combo entry through arr.
                If TypeOfVersion = "0" Then set_index(arr, dr("tblPlanService.fldKodService"), cmb)
                If TypeOfVersion = "1" Then set_index(arr, dr("fldKodService"), cmb)

                txtOperator.Text = dr("fldOperator1")
                If TypeOfVersion = "0" Then tNote.Text = dr("tblPlanService.fldNote")
                If TypeOfVersion = "1" Then tNote.Text = dr("fldNote")
                txtHar.Text = dr("fldHar")
                txtPay.Text = dr("fldPay1")
                txtPrice.Text = dr("fldPrice")

                If TypeOfVersion = "0" Then
                    tUser.Text = dr("tblPlanService.fldUser")
                    tOperator.Text = dr("tblPlanService.fldOperator")
                    tChange.Text = dr("tblPlanService.fldChange").ToString
                End If
                If TypeOfVersion = "1" Then
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange").ToString
                End If

                Dim l_u As String = ""
                If TypeOfVersion = "0" Then l_u = dr("tblPlanService.fldUser").ToString.ToUpper.Trim
                If TypeOfVersion = "1" Then l_u = dr("fldUser").ToString.ToUpper.Trim

                ' Owners and the Str_Name_Adm group may always save and delete. Other users get
                ' each button only when PEnableMod or PEnableDele is set. For example, a plan
                ' owned by "PETROV" opened by "ivanov" without PEnableDele leaves Button2
                ' disabled.
                If NameGr <> Str_Name_Adm And l_u <> UsName.ToUpper.Trim Then

                    If Not PEnableMod Then Button1.Enabled = False Else Button1.Enabled = True
                    If Not PEnableDele Then Button2.Enabled = False Else Button2.Enabled = True

                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If


                Try
                    ' Clearing all of ds2 first means only this plan's staff rows are listed.
                    ds2.Clear()
                Catch ex As Exception
                End Try

                lsv2.Items.Clear()

                If TypeOfVersion = "0" Then
                    ' Reads the plan's staff rows from tblPlanServicePeople, not the device links,
                    ' so pay and check state are per plan.
                    da4.SelectCommand.CommandText = "select tblPlanServicePeople.*, tblSprServicePeople.*, tblSprPeople.* from tblPlanServicePeople, tblSprServicePeople, tblSprPeople where tblPlanServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPlanServicePeople.fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                    da4.Fill(ds2, "tblPlanServicePeople")
                End If

                If TypeOfVersion = "1" Then
                    daSQL4.SelectCommand.CommandText = "select tblPlanServicePeople.*, tblSprServicePeople.*, tblSprPeople.* from tblPlanServicePeople, tblSprServicePeople, tblSprPeople where tblPlanServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblPlanServicePeople.fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                    daSQL4.Fill(ds2, "tblPlanServicePeople")
                End If

                Dim z(4) As String
                For Each dr2 In ds2.Tables("tblPlanServicePeople").Rows

                    z(1) = dr2("fldFio") + ", " + dr2("fldDol") + ", " + dr2("fldAdr") + ", " + dr2("fldNetName")
                    z(0) = dr2("fldPay")

                    If TypeOfVersion = "0" Then
                        z(2) = dr2("tblPlanServicePeople.fldChange")
                        z(3) = dr2("tblPlanServicePeople.fldUser")
                        z(4) = dr2("tblPlanServicePeople.fldOperator")
                    End If
                    If TypeOfVersion = "1" Then
                        z(2) = dr2("fldChange")
                        z(3) = dr2("fldUser")
                        z(4) = dr2("fldOperator")
                    End If
                    Dim lv As New ListViewItem(z, 0)
                    ' The stored fldCheck sets the check box, which lsv2_MouseDown later writes
                    ' back.
                    lv.Checked = dr2("fldCheck")
                    lv.Tag = dr2("fldKodPlanServicePeople")
                    lsv2.Items.Add(lv)
                Next
            Else
                ' When the plan is gone from the database, its item is removed and a neighbour
                ' selected the same way as after a delete. That selection runs this handler again
                ' for the neighbour.
                i = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()

                If i <= lsv1.Items.Count - 1 Then
                    lsv1.Items(i).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If

                Button1.Enabled = True
                Button2.Enabled = True

            End If
        Else
            Button1.Enabled = True
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Selects the combo entry whose code in m_s equals kod, falling back to index 0 for an unknown
    ''' code. The loop tests m_s(i) for Nothing, then steps i and compares m_s(i), so m_s(0) is
    ''' never compared. With codes A, B, C, kod "C" selects 2. Kod "A" runs until the first Nothing
    ''' and then lands on index 0, which is A anyway.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)

        Dim i As Integer = 0
        While Not m_s(i) Is Nothing And i <= m_s.Length - 1
            i += 1
            If m_s(i) = kod Then cmb.SelectedIndex = i : Exit Sub
        End While

        cmb.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Relabelling an lsv2 item edits its pay, since pay is the item text. The new value is saved
    ''' to that plan-staff row at once, or the edit is cancelled.
    ''' </summary>
    Private Sub lsv2_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lsv2.AfterLabelEdit

        If lsv2.SelectedItems.Count > 0 Then

            ' test_int_str decides whether the label is an acceptable number; only then is the row
            ' reloaded and changed.
            If test_int_str(e.Label) Then

                Try
                    ds2.Clear()
                Catch ex As Exception
                End Try

                If TypeOfVersion = "0" Then
                    ' The row is reread by the item's key, so the update works on the current
                    ' database values and not on whatever ds2 last held.
                    da3.SelectCommand.CommandText = "select * from tblPlanServicePeople where fldKodPlanServicePeople='" & SqlStr(lsv2.SelectedItems(0).Tag) & "' "
                    da3.Fill(ds2)
                End If

                If TypeOfVersion = "1" Then
                    daSQL3.SelectCommand.CommandText = "select * from tblPlanServicePeople where fldKodPlanServicePeople='" & SqlStr(lsv2.SelectedItems(0).Tag) & "' "
                    daSQL3.Fill(ds2, "tblPlanServicePeople")
                End If

                If ds2.Tables(0).Rows.Count > 0 Then

                    ' CDbl converts using the current culture, which matches the comma decimal
                    ' shown in the error message.
                    ds2.Tables(0).Rows(0)("fldPay") = CDbl(e.Label)

                    If TypeOfVersion = "0" Then update_table(ds2, da3, "tblPlanServicePeople", "fldKodPlanServicePeople", ds2.Tables(0).Rows(0), False, 1)
                    If TypeOfVersion = "1" Then update_table(ds2, daSQL3, "tblPlanServicePeople", "fldKodPlanServicePeople", ds2.Tables(0).Rows(0), 1)

                End If

            Else
                MsgBox("Введите число в формате 999,99", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Ошибка, неправильное число ...")
                ' Cancelling restores the previous label, so the list never shows a pay value that
                ' wasn't saved.
                e.CancelEdit = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' On every press over an item, selects it and reloads its plan-staff row. Only a check-box
    ''' toggle, as worked out in the condition below, writes the new fldCheck.
    ''' </summary>
    Private Sub lsv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsv2.MouseDown

        ' GetItemAt returns Nothing for a press on empty space, and then nothing is loaded or
        ' saved.
        mListViewItem = lsv2.GetItemAt(e.X, e.Y)

        If Not mListViewItem Is Nothing Then
            mListViewItem.Selected = True

            Try
                ds2.Clear()
            Catch ex As Exception
            End Try

            If TypeOfVersion = "0" Then
                da3.SelectCommand.CommandText = "select * from tblPlanServicePeople where fldKodPlanServicePeople='" & SqlStr(mListViewItem.Tag) & "' "
                da3.Fill(ds2)
            End If

            If TypeOfVersion = "1" Then
                daSQL3.SelectCommand.CommandText = "select * from tblPlanServicePeople where fldKodPlanServicePeople='" & SqlStr(mListViewItem.Tag) & "' "
                daSQL3.Fill(ds2, "tblPlanServicePeople")
            End If

            ' Xor admits exactly one of the two: a single press on the check box, or a
            ' double-click elsewhere on the item. A double-click on the box itself writes nothing,
            ' and right-button presses never write.
            If ds2.Tables(0).Rows.Count > 0 AndAlso e.Button = MouseButtons.Left AndAlso (e.Clicks > 1 Xor lsv2.HitTest(e.X, e.Y).Location = ListViewHitTestLocations.StateImage) Then
                ' MouseDown runs before the ListView flips the check box, so the value written for a
                ' press on the box is the opposite of Checked at the moment of the press.
                ds2.Tables(0).Rows(0)("fldCheck") = Not mListViewItem.Checked
                If TypeOfVersion = "0" Then update_table(ds2, da3, "tblPlanServicePeople", "fldKodPlanServicePeople", ds2.Tables(0).Rows(0), False, 1)
                If TypeOfVersion = "1" Then update_table(ds2, daSQL3, "tblPlanServicePeople", "fldKodPlanServicePeople", ds2.Tables(0).Rows(0), 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same sorting setup as the plan list, applied to the staff list.
    ''' </summary>
    Private Sub lsv2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv2.ColumnClick
        lsv2.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, DirectCast(sender, ListView))
    End Sub


    ''' <summary>
    ''' Saves the editor fields into the selected plan after confirmation. It reloads the row by
    ''' key, changes it, saves it and updates the list item. If the plan has vanished, the item is
    ''' dropped instead.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If lsv1.SelectedItems.Count <= 0 Then Exit Sub
        If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
            Dim i As Integer

            Try
                ds1.Tables(0).Clear()
            Catch ex As Exception
            End Try

            If TypeOfVersion = "0" Then
                ' Refetching by key gives update_table a row with current database values; only
                ' the fields below are changed.
                da2.SelectCommand.CommandText = "select * from tblPlanService where fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                da2.Fill(ds1)
            End If

            If TypeOfVersion = "1" Then
                daSQL2.SelectCommand.CommandText = "select * from tblPlanService where fldKodPlan='" & SqlStr(lsv1.SelectedItems(0).Tag) & "' "
                daSQL2.Fill(ds1, "tblPlanService")
            End If

            ' No row means the plan was deleted elsewhere; the else branch removes its item like a
            ' delete does.
            If ds1.Tables(0).Rows.Count > 0 Then
                Dim lvi As ListViewItem

                dr = ds1.Tables(0).Rows(0)
                dr("fldD1") = Add_RecDate(txtD1)
                dr("fldD2") = Add_RecDate(txtD2)
                ' As when adding, the service code comes from arr at the combo's index.
                dr("fldKodService") = arr(cmb.SelectedIndex)
                If txtOperator.Text = "" Then
                    dr("fldOperator1") = "?"
                Else
                    dr("fldOperator1") = txtOperator.Text
                End If
                dr("fldNote") = tNote.Text
                dr("fldHar") = txtHar.Text
                dr("fldPay1") = txtPay.Text
                dr("fldPrice") = txtPrice.Text

                If TypeOfVersion = "0" Then update_table(ds1, da2, "tblPlanService", "fldKodPlan", dr, False, 1)
                If TypeOfVersion = "1" Then update_table(ds1, daSQL2, "tblPlanService", "fldKodPlan", dr, 1)

                ' The list item is updated from the editor instead of being reread, so it shows
                ' the text as typed.
                For Each lvi In lsv1.SelectedItems
                    lvi.SubItems(0).Text = Add_RecDate(txtD1)
                    lvi.SubItems(1).Text = Add_RecDate(txtD2)
                    lvi.SubItems(2).Text = cmb.Text
                    lvi.SubItems(3).Text = txtHar.Text
                    lvi.SubItems(4).Text = txtPrice.Text
                    lvi.SubItems(5).Text = tNote.Text
                Next
                ' User, operator and change date are read from the row after update_table, so they
                ' show what the save left in it.
                tUser.Text = dr("fldUser")

                tOperator.Text = dr("fldOperator")

                tChange.Text = dr("fldChange")
            Else
                ' Same neighbour selection as after a delete; selecting the neighbour loads it
                ' into the editor.
                i = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()

                If i <= lsv1.Items.Count - 1 Then
                    lsv1.Items(i).Selected = True
                ElseIf lsv1.Items.Count > 0 Then
                    lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Hands the selected plan key to the history dialog through the shared StrKodPlan and
    ''' ShowServiceAll members, set before the modal dialog opens. Nothing happens without a
    ''' selection.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        If lsv1.SelectedItems.Count > 0 Then
            StrKodPlan = lsv1.SelectedItems(0).Tag
            ShowServiceAll = False
            Dim frm As New frmSprHistory
            frm.ShowDialog(Me)
        End If
    End Sub
End Class

' Shows and edits the service history of one device: a list of service records (tblHistoryService
' joined with the tblSprService catalogue) and, for the selected record, the employees linked to
' it through tblHistoryServicePeople. TypeOfVersion picks one of two parallel data paths, OleDb
' over S_Con when "0" and SqlClient over S_Con1 when "1", and each query, fill and write is
' written once per path. init_comp builds the adapters and both lists once. Selecting a row in
' lsv1 reloads that record and its employees. The add, save and delete buttons write single rows
' through ds1 and ds2 and then patch the lists in place. set_select replaces command text and
' parameters before the fills and executes that follow init_comp.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class frmSprHistory
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub
#End Region

    ''' <summary>
    ''' OleDb objects, built only when TypeOfVersion is "0". Each command builder is tied to the
    ''' adapter with the same suffix so that adapter can write its table back.
    ''' </summary>
    Dim c1 As OleDbConnection
    Dim da, da1, da2, da3, da4 As OleDbDataAdapter
    Dim cm, cm1, cm2, cm3, cm4 As OleDbCommandBuilder
    ''' <summary>
    ''' SqlClient counterparts of the fields above, built only when TypeOfVersion is "1", so
    ''' init_comp builds at most one of the two sets.
    ''' </summary>
    Dim cSQL1 As SqlConnection
    Dim daSQL, daSQL1, daSQL2, daSQL3, daSQL4 As SqlDataAdapter
    Dim cmSQL, cmSQL1, cmSQL2, cmSQL3, cmSQL4 As SqlCommandBuilder
    ''' <summary>
    ''' ds holds tblSprService as its first table, which fills the combobox, plus tblHistoryService
    ''' rows, first for the list and then for the current record. ds1 is the single-row buffer for
    ''' inserts and saves. ds2 holds the employee links.
    ''' </summary>
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim ds2 As New DataSet
    Dim iml1, iml2 As ImageList
    Dim dr, dr1, dr2 As DataRow
    ''' <summary>
    ''' Access flags from GlobAccess. In ArrGlF, index 0 gates listing, 1 delete (Button2), 2 add
    ''' (Button3) and 3 save (Button1). ArrGlF1(0) gates opening the plan.
    ''' </summary>
    Dim ArrGlF(3), ArrGlF1(3) As Boolean
    ''' <summary>
    ''' Maps a combobox index to its fldKodService, so arr(cmb.SelectedIndex) is the code of the
    ''' visible service. It has room for 20001 entries.
    ''' </summary>
    Dim arr(20000) As String
    ''' <summary>
    ''' Item under the last mouse press in lsv2.
    ''' </summary>
    Dim mListViewItem As ListViewItem = Nothing
    ''' <summary>
    ''' Captures the global plan code when the form is built. lsv1_SelectedIndexChanged later
    ''' overwrites StrKodPlan, but new records in Button3_Click still take this captured value.
    ''' </summary>
    Dim strkodplan1 As String = StrKodPlan


    ''' <summary>
    ''' Runs from the constructor after InitializeComponent, so every control it touches already
    ''' exists. It loads the service catalogue into cmb, sets the column layouts of both lists, and
    ''' fills lsv1 with the device's history rows that the current user may see.
    ''' </summary>
    Private Sub init_comp()
        AddHandler tNote.Leave, AddressOf RefrTxt
        AddHandler txtHar.Leave, AddressOf RefrTxt
        AddHandler txtOperator.Leave, AddressOf RefrTxt

        If TypeOfVersion = "0" Then
            c1 = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblSprService ", c1)
            cm = New OleDbCommandBuilder(da)
            da.Fill(ds)
            ' Selects rows for strKodDevice only. When StrKodPlan is "xxx" the plan filter is left
            ' out; otherwise it is appended, and the branch below passes a second value so the
            ' values match the ? markers.
            da1 = New OleDbDataAdapter("select tblHistoryService.*, tblSprService.* from tblHistoryService,tblSprService where tblHistoryService.fldKodService=tblSprService.fldKodService and tblHistoryService.fldKodDevice=? " + IIf(StrKodPlan = "xxx", "", " and tblHistoryService.fldKodPlan=? "), c1)
            If StrKodPlan = "xxx" Then
                set_select(da1.SelectCommand, da1.SelectCommand.CommandText, strKodDevice)
            Else
                set_select(da1.SelectCommand, da1.SelectCommand.CommandText, strKodDevice, strkodplan1)
            End If
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblHistoryService")
            da2 = New OleDbDataAdapter("select * from tblHistoryService ", c1)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds1)

            ' This fill brings the columns of tblHistoryServicePeople into ds2 as its first table,
            ' which Button3_Click relies on when it calls ds2.Tables(0).NewRow.
            da3 = New OleDbDataAdapter("select * from tblHistoryServicePeople where fldKodHistoryServicePeople='xxx' ", c1)
            cm3 = New OleDbCommandBuilder(da3)
            da3.Fill(ds2)
            ' Second table in ds2. Button3_Click later refills it with the employees assigned to
            ' the device.
            da4 = New OleDbDataAdapter("select tblDeviceServicePeople.*, tblSprServicePeople.*, tblSprPeople.* from tblDeviceServicePeople, tblSprServicePeople, tblSprPeople where tblDeviceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblDeviceServicePeople.fldKodDevice='xxx' ", c1)
            cm4 = New OleDbCommandBuilder(da4)
            da4.Fill(ds2, "tblDeviceServicePeople")
        End If

        If TypeOfVersion = "1" Then
            cSQL1 = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblSprService ", cSQL1)
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprService")
            ' Same query as the OleDb branch with named @p0 and @p1 parameters, which set_select
            ' produces in the same order.
            daSQL1 = New SqlDataAdapter("select tblHistoryService.*, tblSprService.* from tblHistoryService,tblSprService where tblHistoryService.fldKodService=tblSprService.fldKodService and tblHistoryService.fldKodDevice=@p0 " + IIf(StrKodPlan = "xxx", "", " and tblHistoryService.fldKodPlan=@p1 "), cSQL1)
            If StrKodPlan = "xxx" Then
                set_select(daSQL1.SelectCommand, daSQL1.SelectCommand.CommandText, strKodDevice)
            Else
                set_select(daSQL1.SelectCommand, daSQL1.SelectCommand.CommandText, strKodDevice, strkodplan1)
            End If
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblHistoryService")
            daSQL2 = New SqlDataAdapter("select * from tblHistoryService ", cSQL1)
            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds1, "tblHistoryService")

            daSQL3 = New SqlDataAdapter("select * from tblHistoryServicePeople where fldKodHistoryServicePeople='xxx' ", cSQL1)
            cmSQL3 = New SqlCommandBuilder(daSQL3)
            daSQL3.Fill(ds2, "tblHistoryServicePeople")
            daSQL4 = New SqlDataAdapter("select tblDeviceServicePeople.*, tblSprServicePeople.*, tblSprPeople.* from tblDeviceServicePeople, tblSprServicePeople, tblSprPeople where tblDeviceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblDeviceServicePeople.fldKodDevice='xxx' ", cSQL1)
            cmSQL4 = New SqlCommandBuilder(daSQL4)
            daSQL4.Fill(ds2, "tblDeviceServicePeople")
        End If

        Dim k As Integer = 0
        ' ds.Tables(0) is tblSprService because it was filled first, whichever branch ran. With no
        ' services the combobox is disabled and has no selection, so Button3_Click exits early.
        If ds.Tables(0).Rows.Count > 0 Then
            For Each dr In ds.Tables(0).Rows
                cmb.Items.Add(dr("fldNameService"))
                ' k advances in step with cmb.Items, so arr(k) lines up with item k.
                arr(k) = dr("fldKodService")
                k += 1
            Next
            cmb.SelectedIndex = 0
        Else
            cmb.Enabled = False
        End If

        iml1 = New ImageList
        iml1.Images.Add(p.Image)
        iml1.Images.Add(p2.Image)
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details
        ' This column order matches the six-element m_s arrays built below and in Button3_Click,
        ' and the SubItems indexes used in Button1_Click.
        lsv1.Columns.Add("Начало работ", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("Окончание работ", 100, HorizontalAlignment.Center)
        lsv1.Columns.Add("Вид обслуживания", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Описание работ", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Стоимость", 100, HorizontalAlignment.Right)
        lsv1.Columns.Add("Примечание", 350, HorizontalAlignment.Left)

        iml2 = New ImageList
        iml2.Images.Add(p1.Image)
        lsv2.SmallImageList = iml2
        lsv2.View = View.Details
        ' Column order matches m_c: pay, employee, change date, user, operator.
        lsv2.Columns.Add("Зар.плата", 100, HorizontalAlignment.Right)
        lsv2.Columns.Add("Сотрудник", 350, HorizontalAlignment.Left)
        lsv2.Columns.Add("Дата модификации", 120, HorizontalAlignment.Left)
        lsv2.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv2.Columns.Add("Оператор", 170, HorizontalAlignment.Left)

        ' Defaults shown until a record is selected; lsv1_SelectedIndexChanged overwrites them.
        txtOperator.Text = "?"
        txtPay.Text = 0
        tNote.Text = "?"
        txtHar.Text = "?"
        txtPrice.Text = 0

        ' Button visibility follows the access flags described at ArrGlF.
        ArrGlF = GlobAccess("tblHistoryService")
        ArrGlF1 = GlobAccess("tblPlanService")
        Button2.Visible = ArrGlF(1)
        Button3.Visible = ArrGlF(2)
        Button1.Visible = ArrGlF(3)

        Dim m_s(5) As String
        Dim kod As Integer = 0
        Dim b As Boolean = False
        ' Without read access (ArrGlF(0) False), lsv1 stays empty and setMagazineRead is not
        ' called.
        If ArrGlF(0) Then
            If ds.Tables("tblHistoryService").Rows.Count > 0 Then
                For Each dr In ds.Tables("tblHistoryService").Rows

                    If TypeOfVersion = "0" Then
                        ' A row is shown when the group is Str_Name_Adm, when PEnableShow is set,
                        ' or when fldUser matches UsName after trimming and upper-casing, so "
                        ' abc" matches "ABC". The OleDb branch reads the column as
                        ' tblHistoryService.fldUser, the name the join gives it on that path.
                        If (Not (NameGr = Str_Name_Adm)) And (Not (PEnableShow)) And Not (dr("tblHistoryService.fldUser").ToString.ToUpper.Trim = UsName.ToUpper.Trim) Then
                            b = False
                        Else
                            b = True
                        End If
                    End If
                    If TypeOfVersion = "1" Then
                        If (Not (NameGr = Str_Name_Adm)) And (Not (PEnableShow)) And Not (dr("fldUser").ToString.ToUpper.Trim = UsName.ToUpper.Trim) Then
                            b = False
                        Else
                            b = True
                        End If
                    End If

                    If b Then

                        m_s(0) = CDate(dr("fldD1")).ToShortDateString
                        m_s(1) = CDate(dr("fldD2")).ToShortDateString
                        m_s(2) = dr("fldNameService")
                        m_s(3) = dr("fldHar")
                        m_s(4) = dr("fldPrice")
                        If TypeOfVersion = "0" Then m_s(5) = dr("tblHistoryService.fldNote")
                        If TypeOfVersion = "1" Then m_s(5) = dr("fldNote")
                        ' Icon index 0 when fldKodPlan is "xxx", 1 otherwise. Button3_Click
                        ' applies the same rule to strkodplan1.
                        If dr("fldKodPlan") = "xxx" Then kod = 0 Else kod = 1
                        Dim lsvNew As New ListViewItem(m_s, kod)
                        ' The Tag carries fldKodHistory, the key every other handler uses to
                        ' reload the record.
                        lsvNew.Tag = dr("fldKodHistory")
                        lsv1.Items.Add(lsvNew)
                    End If
                Next
                ' Selecting the first item raises lsv1_SelectedIndexChanged, which loads that
                ' record into the edit fields.
                If lsv1.Items.Count > 0 Then
                    lsv1.Items.Item(0).Selected = True
                End If
            End If
            setMagazineRead("tblHistoryService")
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new history record from the edit fields. It then reloads the record through the
    ''' joined query to get its service name for the new lsv1 row. Finally it creates one
    ''' tblHistoryServicePeople link, with zero pay and unchecked, for each employee assigned to the
    ''' device.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If TypeOfVersion = "0" Then set_select(da2.SelectCommand, "select * from tblHistoryService where fldKodHistory='xxx' ")
        If TypeOfVersion = "1" Then set_select(daSQL2.SelectCommand, "select * from tblHistoryService where fldKodHistory='xxx' ")

        Dim ListViewItmNew As ListViewItem
        Try
            ' Clearing leaves ds1 holding only the new row when it is written. An error from a
            ' missing table is swallowed.
            ds1.Tables(0).Clear()
        Catch ex As Exception
        End Try
        ' With no service chosen nothing is inserted, although the ds1 clear above has already
        ' happened.
        If cmb.SelectedIndex < 0 Then Exit Sub
        dr = ds1.Tables(0).NewRow
        add_tmp(dr, "fldKodHistory")
        dr("fldD1") = Add_RecDate(txtD1)
        dr("fldD2") = Add_RecDate(txtD2)
        dr("fldKodService") = arr(cmb.SelectedIndex)
        If txtOperator.Text = "" Then dr("fldOperator1") = "?" Else dr("fldOperator1") = txtOperator.Text
        dr("fldNote") = tNote.Text
        dr("fldHar") = txtHar.Text
        dr("fldKodDevice") = strKodDevice
        dr("fldPay1") = txtPay.Text
        ' Uses the plan code captured when the form was built, not the current StrKodPlan.
        dr("fldKodPlan") = strkodplan1
        dr("fldPrice") = txtPrice.Text

        add_Row1(ds1, dr, 0, "fldKodHistory")
        If TypeOfVersion = "0" Then update_table(ds1, da2, "tblHistoryService", "fldKodHistory", dr, False, 1)
        If TypeOfVersion = "1" Then update_table(ds1, daSQL2, "tblHistoryService", "fldKodHistory", dr, 1)

        Try
            ds.Tables("tblHistoryService").Clear()
        Catch ex As Exception
        End Try
        If TypeOfVersion = "0" Then
            ' Reloads through the join so fldNameService is available for the list row. da1's
            ' original device filter is replaced here.
            set_select(da1.SelectCommand, "select tblHistoryService.*, tblSprService.* from tblHistoryService,tblSprService where tblHistoryService.fldKodService=tblSprService.fldKodService and tblHistoryService.fldKodHistory=? ", dr("fldKodHistory"))
            da1.Fill(ds, "tblHistoryService")
        End If
        If TypeOfVersion = "1" Then
            set_select(daSQL1.SelectCommand, "select tblHistoryService.*, tblSprService.* from tblHistoryService,tblSprService where tblHistoryService.fldKodService=tblSprService.fldKodService and tblHistoryService.fldKodHistory=@p0 ", dr("fldKodHistory"))
            daSQL1.Fill(ds, "tblHistoryService")
        End If
        Dim m_s(5) As String
        If ds.Tables("tblHistoryService").Rows.Count > 0 Then
            m_s(0) = CDate(ds.Tables("tblHistoryService").Rows(0)("fldD1")).ToShortDateString
            m_s(1) = CDate(ds.Tables("tblHistoryService").Rows(0)("fldD2")).ToShortDateString
            m_s(2) = ds.Tables("tblHistoryService").Rows(0)("fldNameService")
            m_s(3) = ds.Tables("tblHistoryService").Rows(0)("fldHar")
            m_s(4) = ds.Tables("tblHistoryService").Rows(0)("fldPrice")
            If TypeOfVersion = "0" Then m_s(5) = ds.Tables("tblHistoryService").Rows(0)("tblHistoryService.fldNote")
            If TypeOfVersion = "1" Then m_s(5) = ds.Tables("tblHistoryService").Rows(0)("fldNote")

            ' Same icon rule as init_comp.
            ListViewItmNew = New ListViewItem(m_s, CInt(IIf(strkodplan1 = "xxx", 0, 1)))
            ListViewItmNew.Tag = dr("fldKodHistory")
            lsv1.Items.Add(ListViewItmNew)
            lsv1.Items(lsv1.Items.Count - 1).Selected = True
        End If
        Try
            ' DataSet.Clear removes the rows of every table but keeps the tables, so ds2.Tables(0)
            ' still has the tblHistoryServicePeople columns for NewRow below.
            ds2.Clear()
        Catch ex As Exception
        End Try
        If TypeOfVersion = "0" Then
            set_select(da4.SelectCommand, "select tblDeviceServicePeople.*, tblSprServicePeople.*, tblSprPeople.* " & _
            " from tblDeviceServicePeople, tblSprServicePeople, tblSprPeople where tblDeviceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblDeviceServicePeople.fldKodDevice=? ", strKodDevice)
            da4.Fill(ds2, "tblDeviceServicePeople")
        End If
        If TypeOfVersion = "1" Then
            set_select(daSQL4.SelectCommand, "select tblDeviceServicePeople.*, tblSprServicePeople.*, tblSprPeople.*" & _
            " from tblDeviceServicePeople, tblSprServicePeople, tblSprPeople where tblDeviceServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblDeviceServicePeople.fldKodDevice=@p0 ", strKodDevice)
            daSQL4.Fill(ds2, "tblDeviceServicePeople")
        End If
        Dim m_c(4) As String
        ' Builds one link row per assigned employee. The history code ties it to the new record,
        ' pay starts at 0 and fldCheck at False, and each row is written as soon as it is built.
        For Each dr2 In ds2.Tables("tblDeviceServicePeople").Rows
            dr1 = ds2.Tables(0).NewRow
            add_tmp(dr1, "fldKodHistoryServicePeople")
            dr1("fldKodHistory") = dr("fldKodHistory")
            dr1("fldPay") = 0
            dr1("fldCheck") = False
            If TypeOfVersion = "0" Then dr1("fldKodServicePeople") = dr2("tblDeviceServicePeople.fldKodServicePeople")
            If TypeOfVersion = "1" Then dr1("fldKodServicePeople") = dr2("fldKodServicePeople")
            add_Row1(ds2, dr1, 0, "fldKodHistoryServicePeople")
            If TypeOfVersion = "0" Then update_table(ds2, da3, "tblHistoryServicePeople", "fldKodHistoryServicePeople", dr1, False, 1)
            If TypeOfVersion = "1" Then update_table(ds2, daSQL3, "tblHistoryServicePeople", "fldKodHistoryServicePeople", dr1, 1)

            ' The employee column joins fldFio, fldDol, fldAdr and fldNetName with ", ".
            m_c(1) = dr2("fldFio") + ", " + dr2("fldDol") + ", " + dr2("fldAdr") + ", " + dr2("fldNetName")
            ' fldChange, fldUser and fldOperator are read from dr1 after update_table has run on
            ' it.
            m_c(0) = dr1("fldPay")
            m_c(2) = dr1("fldChange")
            m_c(3) = dr1("fldUser")
            m_c(4) = dr1("fldOperator")
            ListViewItmNew = New ListViewItem(m_c, 0)
            ListViewItmNew.Tag = dr1("fldKodHistoryServicePeople")
            lsv2.Items.Add(ListViewItmNew)
        Next
        lsv1.Select()
    End Sub


    Private Sub set_select(ByVal cmd As System.Data.Common.DbCommand, ByVal sql As String, ByVal ParamArray values() As Object)
        cmd.CommandText = sql
        ' Clearing first keeps parameters from an earlier call from piling up when an adapter's
        ' command is reused.
        cmd.Parameters.Clear()
        For i As Integer = 0 To values.Length - 1
            Dim prm As System.Data.Common.DbParameter = cmd.CreateParameter()
            prm.ParameterName = "@p" & i
            prm.Value = values(i)
            cmd.Parameters.Add(prm)
        Next
    End Sub

    Private Sub txtPay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPay.Leave
        ' Both Leave handlers hand their box to test_int when focus leaves it.
        test_int(txtPay)
    End Sub

    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.Leave
        test_int(txtPrice)
    End Sub

    ''' <summary>
    ''' After the user confirms, deletes the selected history record through a one-off command with
    ''' its own connection. setMagazineDele is called with the record's key before the delete runs.
    ''' The list item is then removed and the selection moves to a neighbour.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ds7 As Object

        Dim b1 As Boolean = False
        Dim b2 As Boolean = False
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                ds7 = Nothing
                If TypeOfVersion = "0" Then
                    ' The command text set here is replaced by set_select below; only the command
                    ' type and its connection carry over.
                    ds7 = New OleDb.OleDbCommand("select * from tblHistoryService where fldKodHistory='xxx' ", New OleDb.OleDbConnection(S_Con))
                End If
                If TypeOfVersion = "1" Then
                    ds7 = New SqlClient.SqlCommand("select * from tblHistoryService where fldKodHistory='xxx' ", New SqlClient.SqlConnection(S_Con1))
                End If
                b1 = True
                If b1 Then
                    setMagazineDele("tblHistoryService", Nothing, lsv1.SelectedItems(0).Tag)
                    ' IIf picks the ? form for OleDb and the @p0 form for SqlClient, and
                    ' set_select binds the Tag as the single value.
                    set_select(ds7, IIf(TypeOfVersion = "0", "delete from tblHistoryService where fldKodHistory=? ", "delete from tblHistoryService where fldKodHistory=@p0 "), lsv1.SelectedItems(0).Tag)
                    With ds7
                        If .Connection.State = ConnectionState.Closed Then .Connection.Open()
                        Try
                            ' ExecuteNonQuery returns the affected row count, which converts to
                            ' True when it is not zero. Finally disposes the connection even if
                            ' the delete throws.
                            b2 = .ExecuteNonQuery()
                        Finally
                            .Connection.Dispose()
                        End Try
                    End With

                    lsv2.Items.Clear()
                    ' Selects the item that moved into the removed slot, or else the new last
                    ' item. With five items and index 4 removed, 4 is greater than 3, so index 3
                    ' is selected. That selection raises lsv1_SelectedIndexChanged, which refills
                    ' lsv2.
                    Dim i As Integer = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If i <= lsv1.Items.Count - 1 Then
                        lsv1.Items(i).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                    ' With the list empty no selection event fires, so the fields are reset by
                    ' hand.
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
            End If
        End If
    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Each click installs a new MListViewItemComparer for the clicked column, and setting
        ' ListViewItemSorter sorts the list at once.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    ''' <summary>
    ''' Reloads the selected record from the database and shows it in the edit fields. It sets the
    ''' button states from ownership and permissions, records the plan code in StrKodPlan, and fills
    ''' lsv2 with the record's employees. The event also fires when the selection is removed, and
    ''' that path only resets the button states.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        Dim i As Integer
        If lsv1.SelectedItems.Count > 0 Then
            Try
                ds.Tables("tblHistoryService").Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                ' Reuses da, replacing its catalogue query from init_comp with the joined
                ' single-record query. The result goes into ds's tblHistoryService table, not into
                ' tblSprService.
                set_select(da.SelectCommand, " select tblHistoryService.*, tblSprService.* from tblHistoryService,tblSprService where tblHistoryService.fldKodService=tblSprService.fldKodService and tblHistoryService.fldKodHistory=? ", lsv1.SelectedItems(0).Tag)
                da.Fill(ds, "tblHistoryService")
            End If
            If TypeOfVersion = "1" Then
                set_select(daSQL.SelectCommand, " select tblHistoryService.*, tblSprService.* from tblHistoryService,tblSprService where tblHistoryService.fldKodService=tblSprService.fldKodService and tblHistoryService.fldKodHistory=@p0 ", lsv1.SelectedItems(0).Tag)
                daSQL.Fill(ds, "tblHistoryService")
            End If
            If ds.Tables("tblHistoryService").Rows.Count > 0 Then
                dr = ds.Tables("tblHistoryService").Rows(0)
                Set_RecDate(dr("fldD1"), txtD1)
                Set_RecDate(dr("fldD2"), txtD2)
                If TypeOfVersion = "0" Then set_index(arr, dr("tblHistoryService.fldKodService"), cmb)
                If TypeOfVersion = "1" Then set_index(arr, dr("fldKodService"), cmb)
                txtOperator.Text = dr("fldOperator1")
                If TypeOfVersion = "0" Then tNote.Text = dr("tblHistoryService.fldNote")
                If TypeOfVersion = "1" Then tNote.Text = dr("fldNote")
                txtHar.Text = dr("fldHar")
                txtPay.Text = dr("fldPay1")
                txtPrice.Text = dr("fldPrice")
                If TypeOfVersion = "0" Then
                    tUser.Text = dr("tblHistoryService.fldUser")
                    tOperator.Text = dr("tblHistoryService.fldOperator")
                    tChange.Text = dr("tblHistoryService.fldChange").ToString
                End If
                If TypeOfVersion = "1" Then
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange").ToString
                End If
                Dim s As String = ""
                If TypeOfVersion = "0" Then s = dr("tblHistoryService.fldUser").ToString.ToUpper.Trim
                If TypeOfVersion = "1" Then s = dr("fldUser").ToString.ToUpper.Trim
                ' A user outside Str_Name_Adm who does not own the record also needs PEnableMod or
                ' PEnableDele, on top of the table flags. Owners and administrators get the table
                ' flags alone.
                If (Not (NameGr = Str_Name_Adm)) And Not (s = UsName.ToUpper.Trim) Then
                    If PEnableMod = False Then
                        Button1.Enabled = False
                    Else
                        Button1.Enabled = ArrGlF(3)
                    End If
                    If PEnableDele = False Then
                        Button2.Enabled = False
                    Else
                        Button2.Enabled = ArrGlF(1)
                    End If
                Else
                    Button1.Enabled = ArrGlF(3)
                    Button2.Enabled = ArrGlF(1)
                End If
                ' A planned record enables Button5 only with plan read access. In every other case
                ' StrKodPlan becomes "xxx", so Button5_Click does nothing.
                If dr("fldKodPlan") <> "xxx" Then
                    If ArrGlF1(0) = True Then
                        Button5.Enabled = True
                        StrKodPlan = dr("fldKodPlan")
                    Else
                        Button5.Enabled = False
                        StrKodPlan = "xxx"
                    End If
                Else
                    Button5.Enabled = False
                    StrKodPlan = "xxx"
                End If
                Try
                    ds2.Clear()
                Catch ex As Exception
                End Try
                lsv2.Items.Clear()
                If TypeOfVersion = "0" Then
                    ' Reuses da4 with a query on tblHistoryServicePeople for this record.
                    set_select(da4.SelectCommand, "select tblHistoryServicePeople.*, tblSprServicePeople.*, tblSprPeople.*" & _
                    " from tblHistoryServicePeople, tblSprServicePeople, tblSprPeople where tblHistoryServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblHistoryServicePeople.fldKodHistory=? ", lsv1.SelectedItems(0).Tag)
                    da4.Fill(ds2, "tblHistoryServicePeople")
                End If
                If TypeOfVersion = "1" Then
                    set_select(daSQL4.SelectCommand, "select tblHistoryServicePeople.*, tblSprServicePeople.*, tblSprPeople.*" & _
                    " from tblHistoryServicePeople, tblSprServicePeople, tblSprPeople where tblHistoryServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople and tblHistoryServicePeople.fldKodHistory=@p0 ", lsv1.SelectedItems(0).Tag)
                    daSQL4.Fill(ds2, "tblHistoryServicePeople")
                End If
                Dim m_c(4) As String
                For Each dr2 In ds2.Tables("tblHistoryServicePeople").Rows
                    m_c(1) = dr2("fldFio") + ", " + dr2("fldDol") + ", " + dr2("fldAdr") + ", " + dr2("fldNetName")
                    m_c(0) = dr2("fldPay")
                    If TypeOfVersion = "0" Then
                        m_c(2) = dr2("tblHistoryServicePeople.fldChange")
                        m_c(3) = dr2("tblHistoryServicePeople.fldUser")
                        m_c(4) = dr2("tblHistoryServicePeople.fldOperator")
                    End If
                    If TypeOfVersion = "1" Then
                        m_c(2) = dr2("fldChange")
                        m_c(3) = dr2("fldUser")
                        m_c(4) = dr2("fldOperator")
                    End If
                    Dim lsvNew As New ListViewItem(m_c, 0)
                    ' The check box shows fldCheck as stored.
                    lsvNew.Checked = dr2("fldCheck")
                    lsvNew.Tag = dr2("fldKodHistoryServicePeople")
                    lsv2.Items.Add(lsvNew)
                Next
            Else
                ' The record no longer exists in the database, so its item is dropped and a
                ' neighbour selected, which re-enters this handler for that item.
                i = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If i <= lsv1.Items.Count - 1 Then
                    lsv1.Items(i).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                End If
                Button1.Enabled = ArrGlF(3)
                Button2.Enabled = ArrGlF(1)
            End If
        Else
            Button1.Enabled = ArrGlF(3)
            Button2.Enabled = ArrGlF(1)
        End If
    End Sub

    ''' <summary>
    ''' Moves the combobox to the position whose arr entry equals kod, scanning until the first
    ''' Nothing entry. Without a match it selects index 0.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer = 0
        While ((Not m_s(i) Is Nothing) And (i <= m_s.Length - 1))
            i += 1
            If m_s(i) = kod Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
        End While
        cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Label edits in lsv2 change the first column, the pay. A value that passes test_int_str is
    ''' parsed with CDbl, which follows the current culture's decimal separator, so "1500,50" gives
    ''' 1500.5 under a comma culture, and is written to the freshly reloaded link row. Any other
    ''' value shows a format message and cancels the edit, so the old label stays.
    ''' </summary>
    Private Sub lsv2_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lsv2.AfterLabelEdit
        If lsv2.SelectedItems.Count > 0 Then
            If test_int_str(e.Label) Then
                Try
                    ' The link row is reloaded by its Tag so the write starts from current data.
                    ds2.Clear()
                Catch ex As Exception
                End Try
                If TypeOfVersion = "0" Then
                    set_select(da3.SelectCommand, "select * from tblHistoryServicePeople where fldKodHistoryServicePeople=? ", lsv2.SelectedItems(0).Tag)
                    da3.Fill(ds2)
                End If
                If TypeOfVersion = "1" Then
                    set_select(daSQL3.SelectCommand, "select * from tblHistoryServicePeople where fldKodHistoryServicePeople=@p0 ", lsv2.SelectedItems(0).Tag)
                    daSQL3.Fill(ds2, "tblHistoryServicePeople")
                End If
                If (ds2.Tables(0).Rows.Count > 0) Then
                    ds2.Tables(0).Rows(0).Item("fldPay") = CDbl(e.Label)
                    If TypeOfVersion = "0" Then update_table(ds2, da3, "tblHistoryServicePeople", "fldKodHistoryServicePeople", ds2.Tables(0).Rows(0), False, 1)
                    If TypeOfVersion = "1" Then update_table(ds2, daSQL3, "tblHistoryServicePeople", "fldKodHistoryServicePeople", ds2.Tables(0).Rows(0), 1)

                End If
            Else
                MsgBox("Введите число в формате 999,99", MsgBoxStyle.Exclamation, "Ошибка, неправильное число ...")
                e.CancelEdit = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' MouseDown comes before the check box toggles. A left press on the box therefore writes
    ''' fldCheck as the inverse of the state at press time, which is the state the click produces.
    ''' The second press of a double-click toggles the box wherever it lands, so it writes when it
    ''' lands off the box and not on the box, where its two toggles cancel.
    ''' </summary>
    Private Sub lsv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lsv2.MouseDown
        mListViewItem = lsv2.GetItemAt(e.X, e.Y)
        If Not mListViewItem Is Nothing Then
            mListViewItem.Selected = True
            Try
                ' The row is reloaded by Tag on every press, even when the condition below writes
                ' nothing.
                ds2.Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                set_select(da3.SelectCommand, "select * from tblHistoryServicePeople where fldKodHistoryServicePeople=? ", mListViewItem.Tag)
                da3.Fill(ds2)
            End If
            If TypeOfVersion = "1" Then
                set_select(daSQL3.SelectCommand, "select * from tblHistoryServicePeople where fldKodHistoryServicePeople=@p0 ", mListViewItem.Tag)
                daSQL3.Fill(ds2, "tblHistoryServicePeople")
            End If
            If (ds2.Tables(0).Rows.Count > 0) AndAlso e.Button = MouseButtons.Left AndAlso (e.Clicks > 1 Xor lsv2.HitTest(e.X, e.Y).Location = ListViewHitTestLocations.StateImage) Then
                ds2.Tables(0).Rows(0).Item("fldCheck") = Not (mListViewItem.Checked)
                If TypeOfVersion = "0" Then update_table(ds2, da3, "tblHistoryServicePeople", "fldKodHistoryServicePeople", ds2.Tables(0).Rows(0), False, 1)
                If TypeOfVersion = "1" Then update_table(ds2, daSQL3, "tblHistoryServicePeople", "fldKodHistoryServicePeople", ds2.Tables(0).Rows(0), 1)
            End If
        End If
    End Sub

    Private Sub lsv2_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv2.ColumnClick
        lsv2.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, sender)
    End Sub

    ''' <summary>
    ''' After confirmation, saves the edit fields into the selected record. The row is reloaded by
    ''' Tag into ds1, overwritten field by field and written, and then the visible list item is
    ''' patched rather than the whole list reloaded. If the record has vanished, its item is removed
    ''' as in lsv1_SelectedIndexChanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i As Integer

        Dim lstICurent As ListViewItem
        If lsv1.SelectedItems.Count > 0 Then
            If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                Try
                    ds1.Tables(0).Clear()
                Catch ex As Exception
                End Try
                If TypeOfVersion = "0" Then
                    set_select(da2.SelectCommand, "select * from tblHistoryService where fldKodHistory=? ", lsv1.SelectedItems(0).Tag)
                    da2.Fill(ds1)
                End If
                If TypeOfVersion = "1" Then
                    set_select(daSQL2.SelectCommand, "select * from tblHistoryService where fldKodHistory=@p0 ", lsv1.SelectedItems(0).Tag)
                    daSQL2.Fill(ds1, "tblHistoryService")
                End If
                If ds1.Tables(0).Rows.Count > 0 Then
                    dr = ds1.Tables(0).Rows(0)
                    dr("fldD1") = Add_RecDate(txtD1)
                    dr("fldD2") = Add_RecDate(txtD2)
                    ' The service code stays unchanged when no combobox entry is selected.
                    If cmb.SelectedIndex >= 0 Then dr("fldKodService") = arr(cmb.SelectedIndex)
                    If txtOperator.Text = "" Then dr("fldOperator1") = "?" Else dr("fldOperator1") = txtOperator.Text
                    dr("fldNote") = tNote.Text
                    dr("fldHar") = txtHar.Text
                    dr("fldPay1") = txtPay.Text
                    dr("fldPrice") = txtPrice.Text

                    If TypeOfVersion = "0" Then update_table(ds1, da2, "tblHistoryService", "fldKodHistory", dr, False, 1)
                    If TypeOfVersion = "1" Then update_table(ds1, daSQL2, "tblHistoryService", "fldKodHistory", dr, 1)

                    ' SubItems 0 to 5 follow the lsv1 column order set in init_comp.
                    For Each lstICurent In lsv1.SelectedItems
                        lstICurent.SubItems(0).Text = Add_RecDate(txtD1)
                        lstICurent.SubItems(1).Text = Add_RecDate(txtD2)
                        lstICurent.SubItems(2).Text = cmb.Text
                        lstICurent.SubItems(3).Text = txtHar.Text
                        lstICurent.SubItems(4).Text = txtPrice.Text
                        lstICurent.SubItems(5).Text = tNote.Text
                    Next
                    ' Audit fields are shown from dr after update_table has run on it.
                    tUser.Text = dr("fldUser")
                    tOperator.Text = dr("fldOperator")
                    tChange.Text = dr("fldChange")
                Else
                    i = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If i <= lsv1.Items.Count - 1 Then
                        lsv1.Items(i).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens frmShowPlan for the plan held in StrKodPlan, which lsv1_SelectedIndexChanged sets only
    ''' for planned records when plan access is granted.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' All three conditions must hold: a selected record, plan read access, and a plan code
        ' other than "xxx".
        If lsv1.SelectedItems.Count > 0 And ArrGlF1(0) AndAlso StrKodPlan <> "xxx" Then
            Dim cm_frm As Object = Nothing
            If TypeOfVersion = "0" Then cm_frm = New System.Data.OleDb.OleDbCommand("select * from tblPlanService where fldKodPlan='xxx' ", New System.Data.OleDb.OleDbConnection(S_Con))
            If TypeOfVersion = "1" Then cm_frm = New System.Data.SqlClient.SqlCommand("select * from tblPlanService where fldKodPlan='xxx' ", New System.Data.SqlClient.SqlConnection(S_Con1))
            set_select(cm_frm, IIf(TypeOfVersion = "0", "select * from tblPlanService where fldKodPlan=? ", "select * from tblPlanService where fldKodPlan=@p0 "), StrKodPlan)
            With cm_frm
                If .Connection.State = ConnectionState.Closed Then .Connection.Open()
                ' ExecuteScalar returns the first column of the first matching row. A value other
                ' than an empty string opens the plan dialog modally; otherwise a message says no
                ' planned work was found.
                If .ExecuteScalar <> "" Then
                    Dim frm_plan As New frmShowPlan
                    frm_plan.ShowDialog(Me)
                Else
                    MsgBox("Плановые работы не найдены.", MsgBoxStyle.Information, "Внимание ...")
                End If
            End With
            ' The connection opened above is disposed here after either branch.
            cm_frm.Connection.Dispose()
        End If
    End Sub
End Class

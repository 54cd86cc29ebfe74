' Records a work-history entry for the current employee held in MMt. On construction it loads the
' position list into cmbPost with a matching array of codes and prepares a one-row adapter on
' tblWorkBook. If an employee is set, it prefills dates, a firm-shop-site string, notes and the
' position from that employee's record. Button1 builds a tblWorkBook row from the fields, saves it
' and closes the form. TypeOfVersion "0" selects OleDb and "1" selects SqlClient, and both
' branches fill the same DataSet table names, so the code after them does not depend on the
' provider.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmWorkBook
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' Holds fldKodPost codes in the same order as the cmbPost items, so a combo index is also an
    ''' index into this array.
    ''' </summary>
    Dim ArrPost(200000) As String
#Region "Dataset-переменные"
    Dim c As OleDbConnection
    Dim cSQL As SqlConnection
    Dim da, da1, da2 As OleDbDataAdapter
    Dim daSQL, da1SQL, da2SQL As SqlDataAdapter
    Dim ds As New DataSet
    Dim cb As OleDbCommandBuilder
    Dim cbSQL As SqlCommandBuilder
#End Region

    Public Sub New()
        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        'Добавьте все инициализирующие действия после вызова InitializeComponent().
        init_comp()
    End Sub
    Private Sub init_comp()
        AddHandler txtCompany.Leave, AddressOf RefrTxt
        AddHandler txtNoteW.Leave, AddressOf RefrTxt
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblSprPost order by fldName", c)
            da.Fill(ds, "tblSprPost")

            ' Only the schema and one row are needed; the command builder derives the insert
            ' command from this select.
            da1 = New OleDbDataAdapter("select top 1 * from tblWorkBook", c)
            cb = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblWorkBook")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblSprPost order by fldName", cSQL)
            daSQL.Fill(ds, "tblSprPost")

            da1SQL = New SqlDataAdapter("select top 1 * from tblWorkBook", cSQL)
            cbSQL = New SqlCommandBuilder(da1SQL)
            da1SQL.Fill(ds, "tblWorkBook")
        End If

        '--------------------------------------------
        Dim MyRow As DataRow
        Dim n As Integer = 0
        Dim KodPost As String
        ' Item index and n advance together; for example, the third position in name order becomes
        ' cmbPost item 2 and ArrPost(2).
        For Each MyRow In ds.Tables("tblSprPost").Rows
            cmbPost.Items.Add(MyRow("fldName"))
            ArrPost(n) = CStr(MyRow("fldKodPost"))
            n += 1
        Next MyRow

        '-----------заеолняем из предыдущей таблицы-------------
        If ds.Tables("tblSprPost").Rows.Count > 0 Then cmbPost.SelectedIndex = 0
        ' Prefilling is skipped when MMt is Nothing or its KodPeople equals "xxx", which leaves
        ' the default first position selected.
        If Not MMt Is Nothing AndAlso MMt.KodPeople <> "xxx" Then
            '----------ЧИТАЕТМ--------------
            If TypeOfVersion = "0" Then
                ' People are joined through site, shop and firm, so the two fldName columns are
                ' aliased as fldNameShop and fldNameFirm.
                da2 = New OleDbDataAdapter("select tblSite.fldNameSite, tblSprShop.fldName as fldNameShop, tblSprFirm.fldName as fldNameFirm, tblSprPeople.* from tblSprPeople, tblSprFirm, tblSprShop, tblSite where fldKodPeople=? AND tblSprPeople.fldKodSite=tblSite.fldKodSite AND tblSprShop.fldKodShop=tblSite.fldKodShop AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm ", c)
                da2.SelectCommand.Parameters.AddWithValue("?", MMt.KodPeople)
                da2.Fill(ds, "tblSprPeople")
            End If
            If TypeOfVersion = "1" Then
                da2SQL = New SqlDataAdapter("select tblSite.fldNameSite, tblSprShop.fldName as fldNameShop, tblSprFirm.fldName as fldNameFirm, tblSprPeople.* from tblSprPeople, tblSprFirm, tblSprShop, tblSite where fldKodPeople=@KodPeople AND tblSprPeople.fldKodSite=tblSite.fldKodSite AND tblSprShop.fldKodShop=tblSite.fldKodShop AND tblSprFirm.fldKodFirm=tblSprShop.fldKodFirm ", cSQL)
                da2SQL.SelectCommand.Parameters.AddWithValue("@KodPeople", MMt.KodPeople)
                da2SQL.Fill(ds, "tblSprPeople")
            End If
            If ds.Tables("tblSprPeople").Rows.Count > 0 Then
                MyRow = ds.Tables("tblSprPeople").Rows(0)
                Set_RecDate(loadText(MyRow, "fldDatePr"), txtDatePr)
                Set_RecDate(loadText(MyRow, "fldDateUv"), txtDateUv)
                txtCompany.Text = MyRow("fldNameFirm") + "-" + MyRow("fldNameShop") + "-" + MyRow("fldNameSite")
                txtNoteW.Text = "разряд-" + loadText(MyRow, "fldR") _
                                 + ", приказ № " + loadText(MyRow, "fldNPrik") + " от " + loadText(MyRow, "fldDatePrik")
                'Должность
                KodPost = tblCommand1("select fldKodPost from tblSprPost where fldName='" & Replace(MyRow.Item("fldDol").ToString(), "'", "''") & "' ")
                If KodPost <> "" Then
                    set_indexM(ArrPost, KodPost, cmbPost)
                End If
            End If
        End If
        '-------------------------------------
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not MMt Is Nothing Then
            ' Rows.Clear removes the row loaded by "top 1" without marking it deleted, so the
            ' update does not send it back as a delete.
            ds.Tables("tblWorkBook").Rows.Clear()
            Dim MyRow As DataRow
            MyRow = ds.Tables("tblWorkBook").NewRow

            add_tmp(MyRow, "fldKodWorkBook")
            MyRow("fldKodPeople") = MMt.KodPeople
            MyRow("fldDate1") = Add_RecDate(txtDatePr)
            MyRow("fldDate2") = Add_RecDate(txtDateUv)
            ' With no position selected the method returns before the row is added, so nothing is
            ' saved and the form stays open.
            If cmbPost.SelectedIndex < 0 Then Exit Sub
            MyRow("fldKodPost") = ArrPost(cmbPost.SelectedIndex)
            MyRow("fldCompany") = txtCompany.Text
            MyRow("fldNoteW") = txtNoteW.Text
            add_Row(ds, MyRow, "tblWorkBook", "fldKodWorkBook")
            If TypeOfVersion = "0" Then
                update_table(ds, da1, "tblWorkBook", "fldKodWorkBook", MyRow, True, 1)
            End If
            If TypeOfVersion = "1" Then
                update_table(ds, da1SQL, "tblWorkBook", "fldKodWorkBook", MyRow, 1)
            End If
            Me.Close()
        Else
            MsgBox("Сотрудник не найден.")
        End If
    End Sub

    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button85.Click
        ' The combo and ArrPost are passed together because their indexes must stay aligned.
        ShowSprX("tblSprPost", "fldKodPost", "fldName", Me, cmbPost, ArrPost)
    End Sub
End Class

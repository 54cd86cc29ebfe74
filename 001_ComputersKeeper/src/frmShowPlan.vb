Imports System.Data.OleDb
Imports System.Data.Common
Imports System.data.sqlclient
Imports System.Drawing

''' <summary>
''' Read-only view of one plan; all data is loaded once, in the constructor.
''' </summary>
Public Class frmShowPlan
    Inherits parent
    ' строковая переменная код записи
    Private StrKodPlan2 As String = StrKodPlan

    Dim c1 As OleDbConnection         ' объект подключение к БД как OleDb
    Dim da As OleDbDataAdapter        ' объект дата адаптер как OleDb
    Dim da1 As OleDbDataAdapter
    Dim cm As OleDbCommandBuilder     ' объект строитель комманд как OleDb
    Dim cm1 As OleDbCommandBuilder    ' объект строитель комманд как OleDb
    Dim cSQL1 As SqlConnection         ' объект подключение к БД как SQL
    Dim daSQL As SqlDataAdapter        ' объект дата адаптер как SQL
    Dim daSQL1 As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder     ' объект строитель комманд как SQL
    Dim cmSQL1 As SqlCommandBuilder    ' объект строитель комманд как SQL

    Dim ds As New DataSet             ' объект дата сет
    Dim dr As DataRow                 ' объект дата роу
    Dim imlList As New ImageList
    Dim t As TreeNode
    Dim mySelectedNode As TreeNode = Nothing

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Must follow InitializeComponent because it reads p1, p2 and trv1.
        init_comp()
    End Sub

    ' заполняет значениями элементы формы
    Private Sub init_comp()
        ' Image order matters: index 0 (p1) marks unfinished work and index 1 (p2) marks finished
        ' work, matching the indexes passed to TreeNode below.
        imlList.Images.Add(p1.Image)
        imlList.Images.Add(p2.Image)
        trv1.ImageList = imlList

        ' Only "0" and "1" load data; any other value leaves the dataset without tblPlanService,
        ' and the loop below then fails.
        If TypeOfVersion = "0" Then
            ' получаем объекты подключения, дата адаптера, строителя комманд, таблицы 
            c1 = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select tblPlanServicePeople.*, tblSprServicePeople.*," _
            & " tblSprPeople.* " _
            & "from tblPlanServicePeople, tblSprServicePeople, tblSprPeople" _
            & " where tblPlanServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople" _
            & " and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople " _
            & "and tblPlanServicePeople.fldKodPlan=? ", c1)
            ' OleDb binds "?" by position and ignores the name, so parameters must be added in
            ' placeholder order.
            da.SelectCommand.Parameters.AddWithValue("@KodPlan", If(StrKodPlan2, ""))
            cm = New OleDbCommandBuilder(da)
            ' With no table name this table is named "Table", so it is reached only as Tables(0).
            da.Fill(ds)

            ' получаем объекты дата адаптера, строителя комманд, таблицы 
            da1 = New OleDbDataAdapter("select tblPlanService.*, tblSprService.* " _
            & "from tblPlanService, tblSprService" _
            & " where tblPlanService.fldKodService=tblSprService.fldKodService" _
            & " and tblPlanService.fldKodPlan=? ", c1)
            da1.SelectCommand.Parameters.AddWithValue("@KodPlan", If(StrKodPlan2, ""))

            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblPlanService")
        End If

        ' если тип базы SQL, то работаем с такими объектами...
        If TypeOfVersion = "1" Then
            ' получаем объекты подключения, дата адаптера, строителя комманд, таблицы 
            cSQL1 = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select tblPlanServicePeople.*, tblSprServicePeople.*," _
            & " tblSprPeople.* " _
            & "from tblPlanServicePeople, tblSprServicePeople," _
            & " tblSprPeople where tblPlanServicePeople.fldKodServicePeople=tblSprServicePeople.fldKodServicePeople" _
            & " and tblSprServicePeople.fldKodPeople=tblSprPeople.fldKodPeople" _
            & " and tblPlanServicePeople.fldKodPlan=@KodPlan ", cSQL1)
            daSQL.SelectCommand.Parameters.AddWithValue("@KodPlan", If(StrKodPlan2, ""))
            cmSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblPlanServicePeople")

            ' получаем объекты дата адаптера, строителя комманд, таблицы 
            daSQL1 = New SqlDataAdapter("select tblPlanService.*, tblSprService.* " _
                & "from tblPlanService, tblSprService" _
            & " where tblPlanService.fldKodService=tblSprService.fldKodService" _
            & " and tblPlanService.fldKodPlan=@KodPlan ", cSQL1)
            daSQL1.SelectCommand.Parameters.AddWithValue("@KodPlan", If(StrKodPlan2, ""))

            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblPlanService")
        End If

        ' If the query returns several rows, the last one wins; with no rows the fields stay
        ' empty.
        For Each dr In ds.Tables("tblPlanService").Rows                ' выбираем все строки из tblPlanService
            txtD1.Text = dr("fldD1")             ' начальная дата
            txtD2.Text = dr("fldD2")                   ' конечная дата
            txtCmb.Text = dr("fldNameService")    ' вид сервисного обслуживания
            txtPay.Text = dr("fldPay1")                ' зар. плата
            txtPrice.Text = dr("fldPrice")           ' стоимость 
            txtHar.Text = dr("fldHar")               ' описание планируемых работ
            txtOperator.Text = dr("fldOperator1")    ' другой исполнитель
            tNote.Text = dr(If(TypeOfVersion = "1", "fldNote", "tblPlanService.fldNote"))                ' примечание
            tUser.Text = dr(If(TypeOfVersion = "1", "fldUser", "tblPlanService.fldUser"))                  ' пользователь
            tChange.Text = dr(If(TypeOfVersion = "1", "fldChange", "tblPlanService.fldChange"))            ' дата модификации
            tOperator.Text = dr(If(TypeOfVersion = "1", "fldOperator", "tblPlanService.fldOperator"))           ' последняя операция
        Next

        Dim txt As String = ""
        ' Index 0 is the staff table in both branches because it is always filled first; with
        ' OleDb it is unnamed, so it cannot be looked up by name.
        For Each dr In ds.Tables(0).Rows  ' выбираем все строки с таблицы tblPlanServicePeople
            txt = ""
            txt = txt + "Зар.плата - " + dr("fldPay").ToString + _
            ", сотрудник: " + dr("fldFio") + ", " + dr("fldDol") + _
            ", " + dr("fldAdr") + ", " + dr("fldNetName") + _
            ", изменения: " + dr("tblPlanServicePeople.fldChange") + _
            ", " + dr("tblPlanServicePeople.fldUser") + _
            ", " + dr("tblPlanServicePeople.fldOperator")
            ' ... делаем проверку на выполнение работы
            If dr("fldCheck") Then
                ' если работы выполнены, то добавляем картинку
                t = New TreeNode(txt, 1, 1)
            Else
                ' если не выполнены, то картинку не присваиваем
                t = New TreeNode(txt, 0, 0)
            End If

            ' The tag keeps the key of the staff assignment row, not of the plan.
            t.Tag = dr("fldKodPlanServicePeople")  ' кодРаботника
            trv1.Nodes.Add(t)       ' выводим все в tree
        Next

    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Any mouse button, including the right one, selects the node under the pointer; a click
        ' on empty space keeps the previous selection.
        mySelectedNode = trv1.GetNodeAt(e.X, e.Y)

        If mySelectedNode IsNot Nothing Then
            trv1.SelectedNode = mySelectedNode
            trv1.Select()
        End If

    End Sub   ' trv1_MouseDown

End Class

' Lists the outlay types that have arrival/outlay records in a checkable tree view with their
' stored icons, then loads records of the checked types within a date range into a shared DataSet
' and opens frmArrivalOutlay. init_comp builds the adapters for either an OLE DB source
' (TypeOfVersion "0") or SQL Server (TypeOfVersion "1") and fills the type list. Button1_Click
' then fills tblArrivalOutlay and publishes the type condition and date bounds through s_where,
' d_x1 and d_x2. Button4_Click lets frmPeriod preset the two date pickers.
Option Explicit On 
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class frmShowArr
    Inherits parent

    Dim s1 As String = "Выбранные вами товары в картотеке не найдены."
    Dim s2 As String = "Внимание ..."

    Dim iml1 As New ImageList
    Dim c As OleDbConnection
    Dim cSQL As SqlConnection
    Dim da1 As OleDbDataAdapter
    Dim da2 As OleDbDataAdapter
    Dim cm1 As OleDbCommandBuilder
    Dim cm2 As OleDbCommandBuilder
    Dim daSQL1 As SqlDataAdapter
    Dim daSQL2 As SqlDataAdapter
    Dim cmSQL1 As SqlCommandBuilder
    Dim cmSQL2 As SqlCommandBuilder
    Dim ds As New DataSet
    Dim dr As DataRow
    Sub New()
        MyBase.New()
        InitializeComponent()
        Call init_comp()
    End Sub
    Private Sub init_comp()
        trv1.ImageList = iml1
        Dim s_USER As String = ""

        ' A per-user filter is added only for users outside the Str_Name_Adm group with
        ' PEnableShow False. For "0" it extends the join's WHERE with "and"; for "1" it becomes
        ' the subquery's own WHERE clause.
        If NameGr <> Str_Name_Adm Then
            If PEnableShow = False Then
                If TypeOfVersion = "0" Then
                    s_USER = " and tblArrivalOutlay.fldUser='" & Replace(UsName, "'", "''") & "' "
                End If
                If TypeOfVersion = "1" Then
                    s_USER = " where fldUser='" & Replace(UsName, "'", "''") & "' "
                End If
            End If
        End If

        If TypeOfVersion = "0" Then

            c = New OleDbConnection(S_Con)

            da1 = New OleDbDataAdapter("SELECT distinctrow  tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay FROM tblArrivalOutlay, tblTypeOutlay where  tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay " & s_USER & " order by tblTypeOutlay.fldNameTypeOutlay", c)
            cm1 = New OleDbCommandBuilder(da1)
            ' Filled without a table name, so the type list is the DataSet's first table. The loop
            ' below relies on that through Tables(0).
            da1.Fill(ds)

            da2 = New OleDbDataAdapter("select tblTypeOutlay.fldNameTypeOutlay, tblArrivalOutlay.* from tblArrivalOutlay, tblTypeOutlay where  tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay and (tblArrivalOutlay.fldDate >= ?) AND (tblArrivalOutlay.fldDate <= ?) " & s_USER, c)
            cm2 = New OleDbCommandBuilder(da2)
            ' OLE DB "?" placeholders bind by position, so these must be added in the same order
            ' as the two "?" marks. The names only let Button1_Click find them later. Today is an
            ' initial value that each click overwrites.
            da2.SelectCommand.Parameters.AddWithValue("fldDate", Today)
            da2.SelectCommand.Parameters.AddWithValue("fldDate1", Today)
        End If

        If TypeOfVersion = "1" Then

            cSQL = New SqlConnection(S_Con1)
            daSQL1 = New SqlDataAdapter("SELECT fldNameTypeOutlay, fldIcoTypeOutlay FROM tblTypeOutlay where (fldKodTypeOutlay IN (SELECT fldkodtypeoutlay FROM tblarrivaloutlay " & s_USER & ")) order by fldNameTypeOutlay", cSQL)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblTypeOutlay")

            ' s_USER starts with "where" in this branch, so a separate "and" clause is built here
            ' for the joined query.
            daSQL2 = New SqlDataAdapter("select tblTypeOutlay.fldNameTypeOutlay, tblArrivalOutlay.* from tblArrivalOutlay, tblTypeOutlay where  tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay and (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) " & CStr(IIf(s_USER = "", "", " and tblArrivalOutlay.fldUser='" & Replace(UsName, "'", "''") & "' ")), cSQL)


            cmSQL2 = New SqlCommandBuilder(daSQL2)
            daSQL2.SelectCommand.Parameters.AddWithValue("@fldDate", Today)
            daSQL2.SelectCommand.Parameters.AddWithValue("@fldDate1", Today)
        End If

        For Each dr In ds.Tables(0).Rows
            ' fldIcoTypeOutlay must hold image bytes. Each icon is added before its node, so Count
            ' - 1 is the index of that node's own icon.
            iml1.Images.Add(Image.FromStream(New System.IO.MemoryStream(CType(dr("fldIcoTypeOutlay"), Byte()))))
            Dim nd1 As New TreeNode(CStr(dr("fldNameTypeOutlay")), iml1.Images.Count - 1, iml1.Images.Count - 1)
            trv1.Nodes.Add(nd1)
        Next
        trv1.Select()

        set_perN(txt_d_x1, txt_d_x2)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim s_cond As String = ""
        Dim s_sql As String = ""
        Dim n, i As Integer
        n = 0
        For Each nd As TreeNode In trv1.Nodes
            If nd.Checked = True Then
                n = n + 1
            End If
        Next
        ' The checked nodes are counted first so that "or" goes only between terms. For example,
        ' checking A and C gives " and ( …='A' or …='C' )". With none checked, s_cond stays empty
        ' and no type filter applies.
        If n > 0 Then
            s_cond = s_cond & " and ( "
            i = 0
            For Each nd As TreeNode In trv1.Nodes
                If nd.Checked = True Then

                    i = i + 1
                    s_cond = s_cond & " tblTypeOutlay.fldNameTypeOutlay='" & Replace(nd.Text, "'", "''") & "' "
                    If i < n Then
                        s_cond = s_cond & " or "
                    End If
                End If
            Next
            s_cond = s_cond & " )"
        End If

        s_where = ""
        s_where = s_cond

        Try
            ' Before the first fill the table does not exist, and the exception is swallowed.
            ' Clearing keeps rows from an earlier click from piling up.
            ds.Tables("tblArrivalOutlay").Clear()
        Catch ex As Exception

        End Try

        If TypeOfVersion = "0" Then

            If txt_d_x1.Checked Then
                ' The round trip through ToShortDateString drops the time part. When the start
                ' picker is unchecked, d_Def is used as the lower bound instead.
                da2.SelectCommand.Parameters("fldDate").Value = CType(txt_d_x1.Value.ToShortDateString, Date)
            Else
                da2.SelectCommand.Parameters("fldDate").Value = d_Def
            End If

            da2.SelectCommand.Parameters("fldDate1").Value = CType(txt_d_x2.Value.ToShortDateString, Date)

            d_x1 = CStr(da2.SelectCommand.Parameters("fldDate").Value)
            d_x2 = CStr(da2.SelectCommand.Parameters("fldDate1").Value)
            ' The base command text is saved and restored after the fill, so the type condition
            ' does not build up across repeated clicks.
            s_sql = CType(da2.SelectCommand.CommandText, String)
            da2.SelectCommand.CommandText = da2.SelectCommand.CommandText & s_where
            da2.Fill(ds, "tblArrivalOutlay")
            da2.SelectCommand.CommandText = s_sql
        End If

        If TypeOfVersion = "1" Then
            If txt_d_x1.Checked Then
                daSQL2.SelectCommand.Parameters("@fldDate").Value = CType(txt_d_x1.Value.ToShortDateString, Date)
            Else
                daSQL2.SelectCommand.Parameters("@fldDate").Value = d_Def
            End If

            daSQL2.SelectCommand.Parameters("@fldDate1").Value = CType(txt_d_x2.Value.ToShortDateString, Date)

            d_x1 = CStr(daSQL2.SelectCommand.Parameters("@fldDate").Value)
            d_x2 = CStr(daSQL2.SelectCommand.Parameters("@fldDate1").Value)
            s_sql = CType(daSQL2.SelectCommand.CommandText, String)
            daSQL2.SelectCommand.CommandText = daSQL2.SelectCommand.CommandText & s_where
            daSQL2.Fill(ds, "tblArrivalOutlay")
            daSQL2.SelectCommand.CommandText = s_sql
        End If

        ' The result form opens when records were found, and also when there are no outlay types
        ' at all. Otherwise the user must confirm, and Cancel leaves this form open to change the
        ' selection.
        If ds.Tables("tblArrivalOutlay").Rows.Count > 0 Or ds.Tables(0).Rows.Count = 0 Then
            Dim fArrivalOutlay As New frmArrivalOutlay
            fArrivalOutlay.MdiParent = Me.Owner
            fArrivalOutlay.Show()
            Me.Close()

        Else
            If MsgBox(s1, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, s2) = MsgBoxResult.Ok Then
                Dim fArrivalOutlay As New frmArrivalOutlay
                fArrivalOutlay.MdiParent = Me.Owner
                fArrivalOutlay.Show()
                Me.Close()
            End If
        End If
        s_cond = ""
    End Sub

        
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' The flag is cleared before the dialog so that only frmPeriod can set it. When it comes
        ' back True, d_x1Per and d_x2Per fill the pickers, and the start picker is checked so
        ' Button1_Click uses it. The flag is cleared again afterwards.
        EnablePeriod = False
        Dim f As New frmPeriod
        f.ShowDialog(Me)
        f.Dispose()
        If EnablePeriod Then
            txt_d_x1.Value = d_x1Per
            txt_d_x1.Checked = True
            txt_d_x2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    
End Class

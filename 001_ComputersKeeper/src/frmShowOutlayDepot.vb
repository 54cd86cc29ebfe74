''' <summary>
''' Collects filter choices for an outlay-by-depot report and checks that the report would not be
''' empty before opening it. At construction, init_comp loads the item types and depots that have
''' movement rows whose place, device and people codes all equal 'xxx', and shows them in two
''' checkable trees. It uses the OLE DB classes when TypeOfVersion is "0" and the SQL Server classes
''' when it is "1". Button1_Click turns the checked nodes and the date pickers into a WHERE suffix
''' and date range, stores them in shared variables, and runs the movement query; it opens
''' frmOutlayDepot only if rows come back. Button4_Click fills the date pickers through frmPeriod,
''' and Button5_Click passes instr_fileDepot to show_html.
''' </summary>
Public Class frmShowOutlayDepot
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' s1 is the message body and s2 its title; both are shown when Button1_Click finds no matching
    ''' movement rows.
    ''' </summary>
    Dim s1 As String = "Выбранные вами товары не найдены."
    Dim s2 As String = "Внимание ..."

    ''' <summary>
    ''' The OleDb connection, adapters and builders are created only when TypeOfVersion is "0"; the
    ''' SqlClient ones below are created only when it is "1".
    ''' </summary>
    Dim c As System.Data.OleDb.OleDbConnection
    Dim da, da1, da2, daGrFirm, daGrDepot As OleDb.OleDbDataAdapter
    Dim cm, cm1, cm2, cmGrFirm, cmGrDepot As OleDb.OleDbCommandBuilder

    Dim cSQL As System.Data.SqlClient.SqlConnection
    Dim daSQL, daSQL1, daSQL2, daSQLGrFirm, daSQLGrDepot As SqlClient.SqlDataAdapter
    Dim cmSQL, cmSQL1, cmSQL2, cmSQLGrFirm, cmSQLGrDepot As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' One DataSet holds every table this form loads, under the names tblGrDepot, tblTypeOutlay,
    ''' tblSprDepot and tblMotionOutlay.
    ''' </summary>
    Dim ds As New DataSet
    Dim dr, dr1 As DataRow
    Dim iml1, iml2 As ImageList

    ''' <summary>
    ''' Copied from the shared strKodDepot when the form is created. Any value other than "xxx"
    ''' restricts every query to that one depot code. Button1_Click writes it back to strKodDepot
    ''' before opening the report.
    ''' </summary>
    Dim strKodDepotF As String = strKodDepot

    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        ' Добавьте все функции инициализации после вызова InitializeComponent().
        init_comp()
    End Sub
    ''' <summary>
    ''' Builds the filter fragments first, because every later query embeds them, then fills both
    ''' trees. The date query is only prepared here, not run.
    ''' </summary>
    Private Sub init_comp()
        ' Дерево 1
        iml1 = New ImageList()
        ' Дерево 2 
        iml2 = New ImageList()
        ' pct1's image is the only entry in iml2, so every depot node uses image index 0.
        iml2.Images.Add(pct1.Image)
        ' Применим к дереву 1 список 1
        trv1.ImageList = iml1
        ' Применим к дереву 2 список 2
        trv2.ImageList = iml2

        If TypeOfVersion = "0" Then
            c = New System.Data.OleDb.OleDbConnection(S_Con)
            ' Quotes in KodGr are doubled so the value stays inside the SQL string literal.
            daGrDepot = New System.Data.OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", c)
            cmGrDepot = New System.Data.OleDb.OleDbCommandBuilder(daGrDepot)
            daGrDepot.Fill(ds, "tblGrDepot")

        End If

        If TypeOfVersion = "1" Then
            cSQL = New System.Data.SqlClient.SqlConnection(S_Con1)
            daSQLGrDepot = New System.Data.SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr='" & Replace(KodGr, "'", "''") & "' ", cSQL)
            cmSQLGrDepot = New System.Data.SqlClient.SqlCommandBuilder(daSQLGrDepot)
            daSQLGrDepot.Fill(ds, "tblGrDepot")

        End If
        ' Показываем только выбранные склады
        Dim dr As DataRow
        ' s_deN holds depot exclusions and s_User holds the user restriction; both stay empty for
        ' the admin group, which adds nothing to the queries.
        Dim s_deN, s_User As String
        s_deN = "" : s_User = ""

        If NameGr <> Str_Name_Adm Then
            For Each dr In ds.Tables("tblGrDepot").Rows
                ' Each depot listed for the group adds an inequality, so those depots are hidden.
                ' For example, depots A and B give "tblMotionOutlay.fldKodDepot<>'A' And
                ' tblMotionOutlay.fldKodDepot<>'B'". If the group has no rows in tblGrDepot, no
                ' depot clause is added.
                s_deN = s_deN & IIf(s_deN <> "", " And ", " ") & " tblMotionOutlay.fldKodDepot<>'" & dr("fldKodDepot") & "' "
            Next

            ' Without PEnableShow, a non-admin user sees only movement rows recorded under their
            ' own UsName.
            If PEnableShow = False Then
                s_User = " And tblMotionOutlay.fldUser='" & Replace(UsName, "'", "''") & "' "
            End If

            ' The leading " and " is added only when at least one exclusion exists, so it can be
            ' appended directly after the fixed conditions.
            If s_deN <> "" Then
                s_deN = " and " & s_deN
            End If
        End If


        If TypeOfVersion = "0" Then
            ' Returns each item type that has at least one matching movement, together with its
            ' stored icon bytes, sorted by name.
            da = New System.Data.OleDb.OleDbDataAdapter("select DISTINCTROW tblTypeOutlay.fldNameTypeOutlay, tblTypeOutlay.fldIcoTypeOutlay " & _
                                           "from tblTypeOutlay, tblArrivalOutlay, tblMotionOutlay " & _
                                           "where tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay and tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay and (tblMotionOutlay.fldKodPlace = 'xxx') AND (tblMotionOutlay.fldKodDevice = 'xxx') AND (tblMotionOutlay.fldKodPeople = 'xxx') " & IIf(strKodDepotF <> "xxx", " and (tblmotionOutlay.fldKodDepot='" & Replace(strKodDepotF, "'", "''") & "') ", "") & s_deN & s_User & _
                                           " order by tblTypeOutlay.fldNameTypeOutlay", c)
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblTypeOutlay")
            '---SprDepot---
            da1 = New OleDb.OleDbDataAdapter("SELECT DISTINCTROW tblSprDepot.fldName " & _
                                            "FROM tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot " & _
                                            "WHERE (tblMotionOutlay.fldKodPeople = 'xxx') AND (tblMotionOutlay.fldKodPlace = 'xxx') AND (tblMotionOutlay.fldKodDevice = 'xxx') " & IIf(strKodDepotF <> "xxx", " and (tblmotionOutlay.fldKodDepot='" & Replace(strKodDepotF, "'", "''") & "') ", "") & s_deN & s_User & " order BY " & _
                                            "tblSprDepot.fldName", c)
            cm1 = New OleDb.OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprDepot")

            ' This adapter is a template that Button1_Click fills later. OleDb binds "?" markers
            ' by position, so the two date parameters must be added in this order: start date,
            ' then end date.
            da2 = New OleDb.OleDbDataAdapter("SELECT tblMotionOutlay.fldKodMotion " & _
                                            "FROM ((tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot " & _
                                            "WHERE (tblMotionOutlay.fldDateMotion >= ?) AND (tblMotionOutlay.fldDateMotion <= ?) AND (tblMotionOutlay.fldKodPeople = 'xxx') " & _
                                            "AND (tblMotionOutlay.fldKodPlace = 'xxx') AND (tblMotionOutlay.fldKodDevice = 'xxx') " & IIf(strKodDepotF <> "xxx", " and (tblmotionOutlay.fldKodDepot='" & Replace(strKodDepotF, "'", "''") & "') ", "") & s_deN & s_User & "", c)

            cm2 = New OleDb.OleDbCommandBuilder(da2)
            ' Today is only a placeholder; Button1_Click overwrites both values before each Fill.
            da2.SelectCommand.Parameters.AddWithValue("fldDateMotion", Today)
            da2.SelectCommand.Parameters.AddWithValue("fldDateMotion1", Today)
        End If
        If TypeOfVersion = "1" Then
            ' This opens a new connection in place of the one from the tblGrDepot load.
            ' DISTINCTROW is not valid on SQL Server, so here the distinct item types are chosen
            ' with an IN subquery instead.
            cSQL = New System.Data.SqlClient.SqlConnection(S_Con1)
            daSQL = New System.Data.SqlClient.SqlDataAdapter("" & _
                                           "select fldNameTypeOutlay, fldIcoTypeOutlay from tblTypeOutlay " & _
                                           "where (fldKodTypeOutlay IN (SELECT tblArrivalOutlay.fldKodTypeOutlay " & _
                                                                        "FROM tblArrivalOutlay, tblMotionOutlay " & _
                                                                        "WHERE tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay and " & _
                                                                        "(tblMotionOutlay.fldKodPlace = 'xxx') AND (tblMotionOutlay.fldKodDevice = 'xxx') AND (tblMotionOutlay.fldKodPeople = 'xxx') " & IIf(strKodDepotF <> "xxx", " and (tblmotionOutlay.fldKodDepot='" & Replace(strKodDepotF, "'", "''") & "') ", "") & s_deN & s_User & "" & _
                                                                        ")) " & _
                                           "order by fldNameTypeOutlay", cSQL)
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblTypeOutlay")
            '---SprDepot---
            daSQL1 = New SqlClient.SqlDataAdapter("SELECT DISTINCT tblSprDepot.fldName " & _
                                            "FROM tblMotionOutlay INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot " & _
                                            "WHERE (tblMotionOutlay.fldKodPeople = 'xxx') AND " & _
                                            "(tblMotionOutlay.fldKodPlace = 'xxx') AND (tblMotionOutlay.fldKodDevice = 'xxx') " & IIf(strKodDepotF <> "xxx", " and (tblmotionOutlay.fldKodDepot='" & Replace(strKodDepotF, "'", "''") & "') ", "") & s_deN & s_User & " order BY " & _
                                            "tblSprDepot.fldName", cSQL)
            cmSQL1 = New SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprDepot")

            daSQL2 = New SqlClient.SqlDataAdapter("SELECT tblMotionOutlay.fldKodMotion " & _
                                            "FROM ((tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay) INNER JOIN tblSprDepot ON tblMotionOutlay.fldKodDepot = tblSprDepot.fldKodDepot " & _
                                            "WHERE (tblMotionOutlay.fldDateMotion >= @fldDateMotion) AND (tblMotionOutlay.fldDateMotion <= @fldDateMotion1) AND (tblMotionOutlay.fldKodPeople = 'xxx') " & _
                                            "AND (tblMotionOutlay.fldKodPlace = 'xxx') AND (tblMotionOutlay.fldKodDevice = 'xxx') " & IIf(strKodDepotF <> "xxx", " and (tblmotionOutlay.fldKodDepot='" & Replace(strKodDepotF, "'", "''") & "') ", "") & s_deN & s_User & "", cSQL)

            cmSQL2 = New SqlClient.SqlCommandBuilder(daSQL2)
            ' SqlClient binds parameters by name, so these names must match @fldDateMotion and
            ' @fldDateMotion1 in the query text.
            daSQL2.SelectCommand.Parameters.AddWithValue("@fldDateMotion", Today)
            daSQL2.SelectCommand.Parameters.AddWithValue("@fldDateMotion1", Today)
        End If
        'тип товара
        For Each dr In ds.Tables("tblTypeOutlay").Rows
            ' The stored bytes are decoded into an image, and the node below uses Count - 1, the
            ' index of that image. A null fldIcoTypeOutlay cannot be cast to Byte() and throws.
            iml1.Images.Add(Image.FromStream(New IO.MemoryStream(CType(dr("fldIcoTypeOutlay"), Byte()))))
            ' новый узел
            Dim n As New TreeNode(dr("fldNameTypeOutlay"), iml1.Images.Count - 1, iml1.Images.Count - 1)
            ' добавим
            trv1.Nodes.Add(n)
        Next
        'склады
        For Each dr In ds.Tables("tblSprDepot").Rows
            ' новый узел
            Dim n As New TreeNode(dr("fldName"), 0, 0)
            ' добавим
            trv2.Nodes.Add(n)
        Next
        set_perN(txt_d_x1, txt_d_x2)
    End Sub

    ''' <summary>
    ''' Turns the checked tree nodes into SQL OR-groups, runs the prepared date query with that
    ''' suffix, and either opens the report or shows the not-found message.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i, j As Integer
        Dim s_where, s_SQL As String
        s_where = "" : s_SQL = ""
        'Тип товара
        j = 0
        ' The checked nodes are counted first, so " or " goes only between terms. For example,
        ' checking X and Y gives " and ( tblTypeOutlay.fldNameTypeOutlay='X' or
        ' tblTypeOutlay.fldNameTypeOutlay='Y' )". With nothing checked, no type condition is
        ' added.
        For Each n As TreeNode In trv1.Nodes
            If n.Checked = True Then
                j = j + 1
            End If
        Next
        i = 0
        If j > 0 Then
            s_where = s_where & " and ( "
            For Each n As TreeNode In trv1.Nodes
                If n.Checked = True Then
                    s_where = s_where & " tblTypeOutlay.fldNameTypeOutlay='" & Replace(n.Text, "'", "''") & "' "
                    i = i + 1
                    If i < j Then s_where = s_where & " or "
                End If
            Next
            s_where = s_where & " )"
        End If
        'Cклад
        j = 0
        ' Depots are matched by their display name from tblSprDepot.fldName, not by code.
        For Each n As TreeNode In trv2.Nodes
            If n.Checked = True Then
                j = j + 1
            End If
        Next
        i = 0
        If j > 0 Then
            s_where = s_where & " and ( "
            For Each n As TreeNode In trv2.Nodes
                If n.Checked = True Then
                    s_where = s_where & "  tblSprDepot.fldName='" & Replace(n.Text, "'", "''") & "' "
                    i = i + 1
                    If i < j Then s_where = s_where & " or "
                End If
            Next
            s_where = s_where & " )"
        ElseIf strKodDepotF <> "xxx" Then
            s_where = s_where & " and ( tblSprDepot.fldKodDepot='" & Replace(strKodDepotF, "'", "''") & "' ) "
        End If
        ' The suffix is stored in Module_main.s_where so other code can reuse the same filter.
        Module_main.s_where = ""
        Module_main.s_where = s_where
        Try
            ' Clears every table so that rows from an earlier click do not add to the row count
            ' below. Any exception here is ignored.
            ds.Clear()
        Catch ex As Exception
        End Try

        If TypeOfVersion = "0" Then
            ' An unchecked start picker makes d_Def the lower bound, while the end date always
            ' comes from txt_d_x2. The round trip through ToShortDateString drops the time, so
            ' 15:30 on a day becomes midnight of that day.
            If txt_d_x1.Checked = True Then
                da2.SelectCommand.Parameters("fldDateMotion").Value = CDate(txt_d_x1.Value.ToShortDateString)
            Else
                da2.SelectCommand.Parameters("fldDateMotion").Value = d_Def
            End If
            da2.SelectCommand.Parameters("fldDateMotion1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            ' The bounds actually used are published in d_x1 and d_x2.
            d_x1 = da2.SelectCommand.Parameters("fldDateMotion").Value
            d_x2 = da2.SelectCommand.Parameters("fldDateMotion1").Value

            ' The base query text is saved and restored after Fill, so repeated clicks do not keep
            ' appending the WHERE suffix.
            s_SQL = da2.SelectCommand.CommandText
            da2.SelectCommand.CommandText += Module_main.s_where
            da2.Fill(ds, "tblMotionOutlay")
            da2.SelectCommand.CommandText = s_SQL
        End If
        If TypeOfVersion = "1" Then
            If txt_d_x1.Checked = True Then
                daSQL2.SelectCommand.Parameters("@fldDateMotion").Value = CDate(txt_d_x1.Value.ToShortDateString)
            Else
                daSQL2.SelectCommand.Parameters("@fldDateMotion").Value = d_Def
            End If
            daSQL2.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(txt_d_x2.Value.ToShortDateString)
            d_x1 = daSQL2.SelectCommand.Parameters("@fldDateMotion").Value
            d_x2 = daSQL2.SelectCommand.Parameters("@fldDateMotion1").Value

            s_SQL = daSQL2.SelectCommand.CommandText
            daSQL2.SelectCommand.CommandText += Module_main.s_where
            daSQL2.Fill(ds, "tblMotionOutlay")
            daSQL2.SelectCommand.CommandText = s_SQL
        End If

        ' A single matching row is enough to open the report as a child of the main window and
        ' close this form.
        If ds.Tables("tblMotionOutlay").Rows.Count > 0 Then
            ' The form's depot code becomes the shared value again before the report form is
            ' created.
            strKodDepot = strKodDepotF
            Dim frm As New frmOutlayDepot
            frm.MdiParent = MainF
            frm.Show()
            Me.Close()
        Else
            ' The form stays open, so the user can change the selection and try again.
            MsgBox(s1, MsgBoxStyle.Exclamation, s2)
        End If
        ' Начато 10.01.07-------------------------------------------------------------------
        s_where = ""
        ' Закончено------------------------10.01.07-------------------------------------------------------------------
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The flag is cleared before the dialog, so only frmPeriod setting it to True makes the
        ' chosen period apply; it is cleared again afterwards.
        EnablePeriod = False
        Dim frm As New frmPeriod
        frm.ShowDialog(Me)
        frm.Dispose()
        If EnablePeriod = True Then
            txt_d_x1.Value = d_x1Per
            ' The start picker is checked so that the chosen start date is used instead of d_Def
            ' in Button1_Click.
            txt_d_x1.Checked = True
            txt_d_x2.Value = d_x2Per
        End If
        EnablePeriod = False
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        show_html(instr_fileDepot)
    End Sub
End Class

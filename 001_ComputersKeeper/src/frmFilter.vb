' Lets the user narrow the tblMagazine log by date range, checked user/operator pairs, checked
' events and leading text of the object and addition fields, then opens frmMagazine. init_comp
' builds one pair of adapters for the OleDb or the SqlClient backend, chosen by TypeOfVersion, and
' setInfo fills two tree views with the distinct pairs and events recorded inside the chosen
' dates. Any change to either date picker reruns setInfo. Button4 writes the filter into the
' shared s_where, d_x1 and d_x2, then opens frmMagazine under this form's owner and closes this
' form.
Option Explicit On 
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmFilter
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Each image list holds a single picture, so image index 0 is the only one the tree nodes use.
    ''' </summary>
    Dim iml1 As New ImageList
    Dim iml2 As New ImageList
    ''' <summary>
    ''' Only the OleDb set or the SqlClient set of these fields is created, depending on
    ''' TypeOfVersion; the other set stays Nothing.
    ''' </summary>
    Dim c As OleDbConnection
    Dim da, da1 As OleDbDataAdapter
    Dim cm, cm1 As OleDbCommandBuilder
    Dim dr, dr1 As DataRow
    ''' <summary>
    ''' Holds "tblMagazine" (distinct user/operator pairs) and "tblMagazine1" (distinct events),
    ''' both refilled by setInfo.
    ''' </summary>
    Dim ds As New DataSet
    Dim cSQL As SqlConnection
    Dim daSQL, daSQL1 As SqlDataAdapter
    Dim cmSQL, cmSQL1 As SqlCommandBuilder

    ''' <summary>
    ''' Remembers the last node found under the mouse in each tree.
    ''' </summary>
    Dim mySelView1 As TreeNode = Nothing
    Dim mySelView2 As TreeNode = Nothing

    Sub New()
        InitializeComponent()
        ' Must run after InitializeComponent because it reads pctUser, pctEvent and the tree
        ' views.
        init_comp()
    End Sub

    Private Sub init_comp()
        iml1.Images.Add(Me.pctUser.Image)
        iml2.Images.Add(Me.pctEvent.Image)
        Me.trv1.ImageList = iml1
        Me.trv2.ImageList = iml2

        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblMagazine", c)
            cm = New OleDbCommandBuilder(da)
            ' OleDb binds "?" placeholders by position, so these must be added start first and end
            ' second; the names only serve as lookup keys in setInfo.
            da.SelectCommand.Parameters.Add("fldChange", OleDbType.DBDate)
            da.SelectCommand.Parameters.Add("fldChange1", OleDbType.DBDate)

            ' A second adapter keeps the event query's command text separate from the
            ' user/operator query.
            da1 = New OleDbDataAdapter("select * from tblMagazine", c)
            cm1 = New OleDbCommandBuilder(da1)
            da1.SelectCommand.Parameters.Add("fldChange", OleDbType.DBDate)
            da1.SelectCommand.Parameters.Add("fldChange1", OleDbType.DBDate)
        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblMagazine", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            ' SqlClient binds by name, so these must match the @ names in setInfo's queries.
            daSQL.SelectCommand.Parameters.Add("@fldChange", SqlDbType.DateTime)
            daSQL.SelectCommand.Parameters.Add("@fldChange1", SqlDbType.DateTime)

            daSQL1 = New SqlDataAdapter("select * from tblMagazine", cSQL)
            cmSQL1 = New SqlCommandBuilder(daSQL1)
            daSQL1.SelectCommand.Parameters.Add("@fldChange", SqlDbType.DateTime)
            daSQL1.SelectCommand.Parameters.Add("@fldChange1", SqlDbType.DateTime)
        End If

        set_perN(Me.txtDX1, Me.txtDX2)
        Me.setInfo()
        Me.Button4.Select()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The shared flag is cleared first, so the dates are copied only if it is True after the
        ' dialog closes.
        EnablePeriod = False
        Dim f As New frmPeriod
        f.ShowDialog(Me)
        f.Dispose()

        If EnablePeriod Then
            ' Setting the pickers already raises ValueChanged; the explicit setInfo still
            ' refreshes the lists when the values did not change.
            Me.txtDX1.Value = d_x1Per
            Me.txtDX1.Checked = True
            Me.txtDX2.Value = d_x2Per
            Me.setInfo()
        End If

        ' Cleared again so the shared flag is not left set for later callers.
        EnablePeriod = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Every fragment starts with " and ", so s_where can be appended after an existing
        ' condition.
        s_where = ""

        Dim total, count As Integer
        Dim strtmp, str As String
        str = ""

        total = 0
        Dim nd As TreeNode
        ' Checked nodes are counted first so " or " is placed only between terms, e.g. two checked
        ' pairs give " and ( ( fldUser='A' and fldOperator='B' ) or ( ... ) )".
        For Each nd In Me.trv1.Nodes
            If nd.Checked Then
                total = total + 1
            End If
        Next

        count = 0
        If total > 0 Then
            str = str + " and ( "

            For Each nd In Me.trv1.Nodes
                If nd.Checked Then
                    ' The user and operator are read from the node's Tag, which setInfo fills
                    ' beside the "user - operator" text. Doubling single quotes keeps a quote in a name
                    ' inside the SQL string literal.
                    strtmp = " ( fldUser='" + CType(nd.Tag, String())(0).Trim().Replace("'", "''") + "' "
                    str = str + strtmp

                    strtmp = "  and fldOperator='" + CType(nd.Tag, String())(1).Trim().Replace("'", "''") + "' ) "
                    str = str + strtmp
                    count = count + 1

                    If count < total Then
                        str = str + " or "
                    End If
                End If
            Next

            str = str + " )"
        End If

        total = 0
        For Each nd In Me.trv2.Nodes
            If nd.Checked Then
                total = total + 1
            End If
        Next

        count = 0
        If total > 0 Then
            str = str + " and ( "

            For Each nd In Me.trv2.Nodes
                If nd.Checked Then
                    ' Event nodes carry no Tag, so the node text itself is the value matched.
                    strtmp = " fldEvent='" + nd.Text.Trim().Replace("'", "''") + "' "
                    str = str + strtmp

                    count = count + 1

                    If count < total Then
                        str = str + " or "
                    End If
                End If
            Next

            str = str + " )"
        End If

        If Me.txtObject.Text.Trim() <> "" Then
            ' The trailing % makes this a prefix match: text "PC" matches "PC-01" and "PC" but not
            ' "MyPC".
            s_where = s_where + " and fldObject like '" + Me.txtObject.Text.Trim().Replace("'", "''") + "%' "
        End If

        If Me.txtAddition.Text.Trim() <> "" Then
            s_where = s_where + " and fldAddition like '" + Me.txtAddition.Text.Trim().Replace("'", "''") + "%' "
        End If

        ' Object and addition terms come first, then the user/operator group and the event group.
        s_where = s_where + str

        ' An unchecked start picker leaves d_x1 empty; d_x2 is always set.
        If Me.txtDX1.Checked Then
            d_x1 = Me.txtDX1.Value.ToShortDateString
        Else
            d_x1 = ""
        End If

        d_x2 = Me.txtDX2.Value.ToShortDateString

        TypeShowJur = False
        Dim f As New frmMagazine

        ' The new form is placed in this form's owner as its MDI parent.
        f.MdiParent = Me.Owner
        f.Show()

        Me.Close()
    End Sub

    Private Sub setInfo()
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Any exception from clearing the data set is ignored.
            Me.ds.Clear()
        Catch ex As Exception

        End Try

        If TypeOfVersion = "0" Then
            ' The range is half-open: start at midnight inclusive, end at midnight after the end
            ' date exclusive. Round-tripping through ToShortDateString drops the time, so an end
            ' of 10 Mar 14:30 becomes 11 Mar 00:00 and every record on 10 Mar is included.
            Me.da.SelectCommand.CommandText = "select distinct fldUser, fldOperator from tblMagazine where fldChange>=? and fldChange<? order by fldUser, fldOperator "

            If Not Me.txtDX1.Checked Then
                ' With no start date, the shared d_Def serves as the lower bound.
                Me.da.SelectCommand.Parameters("fldChange").Value = d_Def
            Else
                Me.da.SelectCommand.Parameters("fldChange").Value = CDate(Me.txtDX1.Value.ToShortDateString)
            End If

            Me.da.SelectCommand.Parameters("fldChange1").Value = CDate(Me.txtDX2.Value.ToShortDateString).AddDays(1)

            Me.da.Fill(Me.ds, "tblMagazine")

            Me.da1.SelectCommand.CommandText = "select distinct fldEvent from tblMagazine where fldChange>=? and fldChange<? order by fldEvent "

            If Not Me.txtDX1.Checked Then
                Me.da1.SelectCommand.Parameters("fldChange").Value = d_Def
            Else
                Me.da1.SelectCommand.Parameters("fldChange").Value = CDate(Me.txtDX1.Value.ToShortDateString)
            End If

            Me.da1.SelectCommand.Parameters("fldChange1").Value = CDate(Me.txtDX2.Value.ToShortDateString).AddDays(1)

            Me.da1.Fill(Me.ds, "tblMagazine1")
        End If

        If TypeOfVersion = "1" Then
            Me.daSQL.SelectCommand.CommandText = "select distinct fldUser, fldOperator from tblMagazine where fldChange>=@fldChange and fldChange<@fldChange1 order by fldUser, fldOperator "

            If Not Me.txtDX1.Checked Then
                Me.daSQL.SelectCommand.Parameters("@fldChange").Value = d_Def
            Else
                Me.daSQL.SelectCommand.Parameters("@fldChange").Value = CDate(Me.txtDX1.Value.ToShortDateString)
            End If

            Me.daSQL.SelectCommand.Parameters("@fldChange1").Value = CDate(Me.txtDX2.Value.ToShortDateString).AddDays(1)

            Me.daSQL.Fill(Me.ds, "tblMagazine")

            Me.daSQL1.SelectCommand.CommandText = "select distinct fldEvent from tblMagazine where fldChange>=@fldChange and fldChange<@fldChange1 order by fldEvent "

            If Not Me.txtDX1.Checked Then
                Me.daSQL1.SelectCommand.Parameters("@fldChange").Value = d_Def
            Else
                Me.daSQL1.SelectCommand.Parameters("@fldChange").Value = CDate(Me.txtDX1.Value.ToShortDateString)
            End If

            Me.daSQL1.SelectCommand.Parameters("@fldChange1").Value = CDate(Me.txtDX2.Value.ToShortDateString).AddDays(1)

            Me.daSQL1.Fill(Me.ds, "tblMagazine1")
        End If

        Dim nd As TreeNode

        Me.trv1.Nodes.Clear()
        For Each dr In Me.ds.Tables("tblMagazine").Rows
            ' Image index 0 is used for both the normal and the selected state.
            nd = New TreeNode(Me.dr.Item("fldUser").ToString.Trim + " - " + Me.dr.Item("fldOperator").ToString.Trim, 0, 0)
            ' The pair is kept apart in Tag, so Button4 never has to split the text on " - ",
            ' which could also appear inside a name.
            nd.Tag = New String() {Me.dr.Item("fldUser").ToString.Trim, Me.dr.Item("fldOperator").ToString.Trim}
            Me.trv1.Nodes.Add(nd)
        Next

        Me.trv2.Nodes.Clear()
        For Each dr In Me.ds.Tables("tblMagazine1").Rows
            nd = New TreeNode(Me.dr.Item("fldEvent").ToString.Trim, 0, 0)
            Me.trv2.Nodes.Add(nd)
        Next

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Both buttons select the node under the pointer; a click on empty space leaves the old
        ' selection in place.
        Me.mySelView1 = trv1.GetNodeAt(e.X, e.Y)

        If Not Me.mySelView1 Is Nothing Then
            trv1.SelectedNode = Me.mySelView1
            trv1.Select()
        End If
    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        Me.mySelView2 = trv2.GetNodeAt(e.X, e.Y)

        If Not Me.mySelView2 Is Nothing Then
            trv2.SelectedNode = Me.mySelView2
            trv2.Select()
        End If
    End Sub

    ''' <summary>
    ''' Both lists are rebuilt on every date change, so any checks the user made are lost.
    ''' </summary>
    Private Sub txtDX1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDX1.ValueChanged
        Me.setInfo()
    End Sub

    Private Sub txtDX2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDX2.ValueChanged
        Me.setInfo()
    End Sub

End Class

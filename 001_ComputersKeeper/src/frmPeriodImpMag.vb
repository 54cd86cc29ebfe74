' Lists the distinct fldMgMessage values of tblImportMag that fall in a chosen date range as tree
' nodes, then turns the checked nodes and the dates into a filter and opens frmMagazineImport.
' TypeOfVersion picks either an OleDb or a SqlClient connection, and set_Info repeats that same
' test. set_Info reloads the list at construction, after a period is picked in frmPeriod, and on
' every change of either date picker. On confirm, the filter goes into s_where and the dates into
' d_x1 and d_x2, and this form closes.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class frmPeriodImpMag
    Inherits parent
    ''' <summary>
    ''' Holds the one image from pctEvent, so every node is created with image index 0.
    ''' </summary>
    Private iml2 As New ImageList
    'oleDB
    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim cm As OleDbCommandBuilder
    'sqlClint
    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter
    Dim cmSQL As SqlCommandBuilder

    Dim ds As New DataSet
    Dim dr As DataRow

    Private mySelView2 As TreeNode = Nothing

    Public Sub New()
        MyBase.New()
        'Этот вызов является обязательным для конструктора форм Windows.
        InitializeComponent()
        init_comp()
    End Sub

    Private Sub init_comp()
        'TreeView
        iml2.Images.Add(pctEvent.Image)
        trv2.ImageList = iml2
        'End TreeView

        'создаем коннекты
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblImportMag ", c)
            cm = New OleDbCommandBuilder(da)
            'parameters
            da.SelectCommand.Parameters.Add("fldChange", OleDbType.DBDate)
            da.SelectCommand.Parameters.Add("fldChange1", OleDbType.DBDate)
        End If

        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from tblImportMag ", cSQL)
            cmSQL = New SqlCommandBuilder(daSQL)
            'parameters
            daSQL.SelectCommand.Parameters.Add("@fldChange", SqlDbType.DateTime)
            daSQL.SelectCommand.Parameters.Add("@fldChange1", SqlDbType.DateTime)
        End If
        set_Info()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Reset before the dialog so that only frmPeriod setting EnablePeriod to True counts as an
        ' accepted period.
        EnablePeriod = False

        Dim FPer As New frmPeriod
        FPer.ShowDialog(Me)
        FPer.Dispose()
        If EnablePeriod = True Then
            ' Setting Value raises ValueChanged, which already calls set_Info, so the explicit
            ' call below reloads the list a second time.
            txtDX1.Value = d_x1Per
            txtDX1.Checked = True
            txtDX2.Value = d_x2Per
            set_Info()
        End If
        EnablePeriod = False

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        s_where = ""
        Dim FD As frmMagazineImport
        Dim i, n As Integer
        Dim s1 As String
        Dim Node As TreeNode
        'по тревёлоу
        s1 = ""
        ' The checked nodes are counted first so that " or " is placed between terms but not after
        ' the last one. With A and B checked the result is " and (  fldMgMessage='A'  or
        ' fldMgMessage='B'  )". With none checked, s_where stays empty.
        n = 0
        For Each Node In trv2.Nodes
            If Node.Checked Then
                n = n + 1
            End If
        Next

        '*******************************************************************************************************************
        '    ПОиск по сообщениям  
        '*******************************************************************************************************************
        i = 0
        If n > 0 Then

            s1 = s1 & " and ( "

            For Each Node In trv2.Nodes
                If Node.Checked Then

                    ' Single quotes are doubled so a message containing an apostrophe stays inside
                    ' the SQL literal.
                    s1 = s1 & " fldMgMessage='" & Node.Text.Trim.Replace("'", "''") & "' "
                    i = i + 1
                    If i < n Then
                        s1 = s1 & " or "
                    End If
                End If
            Next

            s1 = s1 & " )"
        End If

        s_where = s_where + s1
        '*******************************************************************************************************************

        If txtDX1.Checked = True Then
            ' An unchecked start date leaves d_x1 empty, while d_x2 is always set.
            d_x1 = txtDX1.Value.ToShortDateString
        Else
            d_x1 = ""
        End If
        d_x2 = txtDX2.Value.ToShortDateString

        Cursor = Cursors.WaitCursor

        FD = New frmMagazineImport
        FD.MdiParent = Owner
        FD.Show()

        Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub set_Info()
        Dim row As DataRow
        Dim tn4 As TreeNode
        Cursor = Cursors.WaitCursor
        Try
            ' Any error from Clear is ignored. Clearing makes the fill replace the earlier rows
            ' instead of appending to them.
            ds.Clear()
        Catch ex As Exception

        End Try
        If TypeOfVersion = "0" Then
            ' ToShortDateString followed by CDate drops the time. The upper bound is the day after
            ' the end date with a strict <, so an end date of 5 March keeps rows up to 5 March
            ' 23:59.
            da.SelectCommand.CommandText = "select distinct fldMgMessage from tblImportMag where fldChange>=? and fldChange<? " _
                      & "order by fldMgMessage "
            If txtDX1.Checked = False Then
                ' With the start date unchecked, d_Def is used as the lower bound.
                da.SelectCommand.Parameters("fldChange").Value = d_Def
            Else
                da.SelectCommand.Parameters("fldChange").Value = CDate(txtDX1.Value.ToShortDateString)
            End If
            da.SelectCommand.Parameters("fldChange1").Value = CDate(txtDX2.Value.ToShortDateString).AddDays(1)
            da.Fill(ds, "tblImportMag")
        End If
        '
        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = "select distinct fldMgMessage from tblImportMag where fldChange>=@fldChange and fldChange<@fldChange1 " _
                      & "order by fldMgMessage "
            If txtDX1.Checked = False Then
                daSQL.SelectCommand.Parameters("@fldChange").Value = d_Def
            Else
                daSQL.SelectCommand.Parameters("@fldChange").Value = CDate(txtDX1.Value.ToShortDateString)
            End If
            daSQL.SelectCommand.Parameters("@fldChange1").Value = CDate(txtDX2.Value.ToShortDateString).AddDays(1)
            daSQL.Fill(ds, "tblImportMag")
        End If

        ' The tree is rebuilt, so checks made before a date change are lost.
        trv2.Nodes.Clear()
        For Each row In ds.Tables("tblImportMag").Rows
            tn4 = New TreeNode(row("fldMgMessage").ToString.Trim, 0, 0)
            trv2.Nodes.Add(tn4)
        Next
        Cursor = Cursors.Default
    End Sub

    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown

        ' GetNodeAt returns Nothing over empty space, and the selection then stays unchanged.
        mySelView2 = trv2.GetNodeAt(e.X, e.Y)

        If Not mySelView2 Is Nothing Then
            trv2.SelectedNode = mySelView2
            trv2.Select()
        End If

    End Sub

    Private Sub txtDX1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDX1.ValueChanged
        set_Info()
    End Sub

    Private Sub txtDX2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDX2.ValueChanged
        set_Info()
    End Sub
End Class

' Shows the rows of the table named by SprT whose SprN column matches the text in SprTxtN, reading
' through OleDb when TypeOfVersion is "0" or SqlClient when it is "1". SprT, SprN, SprK, SprTxtN,
' SprC and the connection strings must be set before the form is built, because the query runs in
' the constructor. Double-clicking a row looks up the item in SprLsv with the same key, stores it
' in SprIt and closes the form.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmSeekSpr

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

#Region "Объявление переменных"

    Dim iml1 As New ImageList
    Dim c As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim cb As OleDbCommandBuilder
    Dim ds As New DataSet
    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter
    Dim cbSQL As SqlCommandBuilder
#End Region

#Region "Инициализация"

    Private Sub init_comp()
        iml1.Images.Add(pct.Image)
        lsv.SmallImageList = iml1
        lsv.View = View.Details
        lsv.Columns.Add("Наименование", 400, HorizontalAlignment.Left)

        'Jet (MS Access)   
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from " & SprT & " where " & SprN & " LIKE ? order by " & SprN, c)
            ' SprC drops the leading wildcard, so " ab " gives "ab%" (starts with) instead of
            ' "%ab%" (contains); OleDb binds by the position of ?, so the parameter name has no
            ' effect here.
            da.SelectCommand.Parameters.AddWithValue("@SprTxtN", CStr(IIf(SprC, "", "%")) & SprTxtN.Trim & "%")
            cb = New OleDbCommandBuilder(da)
            da.Fill(ds, "tblSpr")
        End If

        'SQL Server
        If TypeOfVersion = "1" Then
            cSQL = New SqlConnection(S_Con1)
            daSQL = New SqlDataAdapter("select * from " & SprT & " where " & SprN & " LIKE @SprTxtN order by " & SprN, cSQL)
            daSQL.SelectCommand.Parameters.AddWithValue("@SprTxtN", CStr(IIf(SprC, "", "%")) & SprTxtN.Trim & "%")
            cbSQL = New SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSpr")
        End If

        'Заполняем данными из БД
        Dim row As DataRow
        Dim it As ListViewItem
        For Each row In ds.Tables("tblSpr").Rows
            ' Image index 0 is the picture added from pct in the first line of this method.
            it = New ListViewItem(row(SprN).ToString, 0)
            ' The key column SprK is kept in Tag so the double-click handler can find the matching
            ' item in SprLsv.
            it.Tag = row(SprK)
            lsv.Items.Add(it)
        Next

        If lsv.Items.Count > 0 Then
            lsv.Items(0).Selected = True
            lsv.Select()
        End If
        'он выделен и имеет фокус ввода.
    End Sub

#End Region

#Region "Обработка"

    Private Sub lsv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv.ColumnClick
        lsv.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    Private Sub lsv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv.DoubleClick
        If lsv.SelectedItems.Count > 0 Then
            ' Under Option Strict Off the key is converted to String, and the comparison below is
            ' late-bound.
            Dim sk As String = lsv.SelectedItems(0).Tag
            Dim it As ListViewItem
            For Each it In SprLsv.Items
                If it.Tag = sk Then
                    ' If no key matches, SprIt keeps its old value, yet the form still closes.
                    SprIt = it
                    Exit For
                End If
            Next
            Me.Close()
        End If
    End Sub

#End Region

End Class

' Context-menu handlers on two field trees, trv1 and trv2, change how a selected field node shows
' in a report query. The options are a plain field (sele2), an aggregate such as AVG, COUNT, MIN,
' MAX or SUM (sele3), or a hand-off to sele1 with TD, TS or TG. Node captions are rebuilt from
' Arr_TableInfo, using the node's Tag as a row and its KodField as a column. ok copies the form's
' query parts into the P-prefixed fields and then opens frmSeleDialog.
Imports System.Data.SqlClient
Imports System.Resources
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class frmReports
    Inherits Computers_Keeper.parent


#Region " Общие Переменные формы для всей формы "

#End Region


    ''' <summary>
    ''' Adds table name s to the comma-separated list in sFrom unless "s " already occurs in it. For
    ''' example, with sFrom "" and s "Users" the result is "Users "; calling again with "Users"
    ''' leaves it unchanged. An empty s changes nothing.
    ''' </summary>
    Private Sub add_from1(ByRef tt As TNode, ByRef sFrom As String, ByVal s As String)


        Dim as1 As String
        as1 = ""


        If s <> "" Then
            as1 = IIf(sFrom.IndexOf(s & " ") < 0, s, "")

            If as1 <> "" Then
                ' The separator is only added when sFrom already holds a name. The trailing space
                ' is what the IndexOf test looks for on the next call, so dropping it would let
                ' duplicates through.
                sFrom = sFrom + IIf(sFrom.Trim <> "", ", ", "") + as1 + " "

            End If

        End If


    End Sub
    ''' <summary>
    ''' The query parts and kodM are copied into the P-prefixed fields before the dialog is created.
    ''' The Excel flag and name are reset on every call.
    ''' </summary>
    Private Sub ok()
        PSQFrom = SQFrom
        PSQInner = SQInner
        PSQFields = SQFields
        PSQOrder = SQOrder
        PSQGroup = SQGroup
        PCountInner = CountInner

        PKodM = kodM
        ShowInExcel = False
        NameInExcel = ""

        Dim f As New frmSeleDialog
        ' The dialog opens as a non-modal child of this form's MDI parent, so ok returns at once.
        f.MdiParent = Me.ParentForm

        f.Show()

    End Sub



    ''' <summary>
    ''' Only trv2 offers the TD choice. Both trees offer TS and TG.
    ''' </summary>
    Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If trv2.SelectedNode Is Nothing = False Then sele1(trv2.SelectedNode, TD)
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        If trv2.SelectedNode Is Nothing = False Then sele1(trv2.SelectedNode, TS)
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        If trv1.SelectedNode Is Nothing = False Then sele1(trv1.SelectedNode, TS)

    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        If trv1.SelectedNode Is Nothing = False Then sele1(trv1.SelectedNode, TG)
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        If trv2.SelectedNode Is Nothing = False Then sele1(trv2.SelectedNode, TG)
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click

        If trv1.SelectedNode Is Nothing = False Then sele2(trv1.SelectedNode)
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        If trv2.SelectedNode Is Nothing = False Then sele2(trv2.SelectedNode)
    End Sub

    ''' <summary>
    ''' Turns an aggregated node back into a plain field: the caption becomes "&lt;row Tag entry&gt;
    ''' - &lt;row Tag+1 entry&gt;" and Formula is cleared.
    ''' </summary>
    Private Sub sele2(ByRef tt As TNode)

        ' An empty KodField means the node is not a field, so only a warning is shown and the node
        ' is left untouched.
        If tt.KodField <> "" Then

            tt.Text = Arr_TableInfo(tt.Tag, tt.KodField) + " - " + Arr_TableInfo(tt.Tag + 1, tt.KodField)
            tt.Formula = ""

        Else
            MsgBox("Вы не выбрали поле", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Внимание ...")
        End If

    End Sub
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If trv1.SelectedNode Is Nothing = False Then sele3(trv1.SelectedNode, "AVG")
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        If trv2.SelectedNode Is Nothing = False Then sele3(trv2.SelectedNode, "AVG")
    End Sub

    ''' <summary>
    ''' Wraps the field in aggregate s_F. With entries "A" and "B", "SUM" gives the caption "SUM(A)
    ''' - B". Formula keeps the bare function name, which sele2 later clears.
    ''' </summary>
    Private Sub sele3(ByRef tt As TNode, ByVal s_F As String)
        If tt.KodField <> "" Then
            tt.Text = s_F + "(" + Arr_TableInfo(tt.Tag, tt.KodField) + ") - " + Arr_TableInfo(tt.Tag + 1, tt.KodField)
            tt.Formula = s_F

        Else
            MsgBox("Вы не выбрали поле", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Внимание ...")
        End If

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If trv1.SelectedNode Is Nothing = False Then sele3(trv1.SelectedNode, "COUNT")
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        If trv2.SelectedNode Is Nothing = False Then sele3(trv2.SelectedNode, "COUNT")
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If trv1.SelectedNode Is Nothing = False Then sele3(trv1.SelectedNode, "MIN")
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        If trv2.SelectedNode Is Nothing = False Then sele3(trv2.SelectedNode, "MIN")
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        If trv1.SelectedNode Is Nothing = False Then sele3(trv1.SelectedNode, "MAX")
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        If trv2.SelectedNode Is Nothing = False Then sele3(trv2.SelectedNode, "MAX")
    End Sub

    ''' <summary>
    ''' SUM, like AVG, COUNT, MIN and MAX, has one handler per tree; each pair differs only in which
    ''' tree's selected node it passes.
    ''' </summary>
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        If trv2.SelectedNode Is Nothing = False Then sele3(trv2.SelectedNode, "SUM")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        If trv1.SelectedNode Is Nothing = False Then sele3(trv1.SelectedNode, "SUM")
    End Sub

End Class

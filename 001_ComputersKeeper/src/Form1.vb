Imports system.Data.OleDb
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        ' Runs after InitializeComponent, so S_Con replaces the designer's connection string and
        ' decides which database odc opens.
        odc.ConnectionString = S_Con
        Ds_form11.tblSprDepot.Clear()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim row As DataRow = Ds_form11.Tables("tblSprDepot").NewRow()

        add_tmp(row, "fldKodDepot")

        add_Row(Ds_form11, row, "tblSprDepot", "fldKodDepot")

        update_table(Ds_form11, ole, "tblSprDepot", "fldKodDepot", row)
    End Sub
End Class

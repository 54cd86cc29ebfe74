' Lets the user pick an image, either by loading an .ico file onto btnSelect or by clicking a
' button on the form or its tab pages. The chosen button's image goes into selected_image,
' enable_select becomes True and the form closes. On load, setOb walks the controls recursively
' and hooks p_Button to the Click of each Button it finds. init_comp clears enable_select and
' f_Name, and switches captions to English when Lang is "2".
Partial Public Class frmIcon
    Inherits parent

    Private Sub init_comp()
        If Lang = "2" Then
            Me.Text = "Collection of icons"
            Label1.Text = "To choose a file"
            Label2.Text = "To choose a icon"
        End If
        enable_select = False
        f_Name = ""
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFile.Click
        ofd1.Filter = "ico file|*.ico"
        Dim dir As String = IO.Directory.GetCurrentDirectory()
        ofd1.InitialDirectory = dir
        ofd1.ShowDialog()
        If Len(Trim(ofd1.FileName)) > 0 Then
            Dim oldImage As Image = btnSelect.Image
            btnSelect.Image = Image.FromFile(ofd1.FileName)
            ' The previous image is disposed only after a file was already loaded, so a
            ' designer-set image on btnSelect is kept on the first pick.
            If Len(f_Name) > 0 AndAlso oldImage IsNot Nothing Then oldImage.Dispose()
            f_Name = ofd1.FileName
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        selected_image = btnSelect.Image
        enable_select = True
        Me.Close()
    End Sub

    Private Sub sel_img(ByVal btn As Button)
        selected_image = btn.Image
        enable_select = True
        Me.Close()
    End Sub

    Private Sub frmIcon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setOb(Me)
    End Sub

    Private Sub p_Button(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Button
        i = CType(sender, Button)
        sel_img(i)
    End Sub

    Private Sub setOb(ByRef ob As Control)
        Dim c As Control
        For Each c In ob.Controls
            Dim s As String
            s = c.GetType.ToString
            ' Type names are matched as full strings with the s_Add prefix; recursing into tab
            ' controls and pages reaches buttons nested inside them.
            If s = s_Add & "TabControl" Then
                setOb(c)
            ElseIf s = s_Add & "TabPage" Then
                setOb(c)
            ElseIf s = s_Add & "Button" Then
                AddHandler c.Click, AddressOf p_Button
            End If
        Next c
    End Sub

End Class

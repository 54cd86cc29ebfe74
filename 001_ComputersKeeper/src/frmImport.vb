Option Strict Off
Option Explicit On 
''' <summary>
''' Import from the file PNameFileImport for the workplace strKodPlace or the employee
''' strKodPeople (strKodDepot "xxx"). The file is read with the rules of "Общий импорт"; the
''' buttons hand the devices or the programs read to frmCompareDevice or frmCompareProg through
''' ProgTree and ImgProg.
''' </summary>
Partial Public Class frmImport

    Dim iml1 As New ImageList
    Dim iml2 As New ImageList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        Dim s1 As String = "Формат файла не задан в настройках импорта: "
        If Lang = "2" Then
            s1 = "The format of the file is not set in the import settings: "
            Me.Text = "Import of data from a file"
            Label2.Text = "Devices"
            Label3.Text = "Programs"
            Button1.Text = "To compare devices"
            Button2.Text = "To compare programs"
        End If
        trv1.ImageList = iml1
        trv2.ImageList = iml2
        Label1.Text = PNameFileImport
        Dim f As New frmImportMag
        If Not f.read_file(PNameFileImport, trv1, trv2, iml1, iml2) Then Label1.Text = s1 & PNameFileImport
        f.Dispose()
        Button1.Enabled = trv1.Nodes.Count > 0
        Button2.Enabled = trv2.Nodes.Count > 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ProgTree = trv1
        ImgProg = iml1
        Dim f As New frmCompareDevice
        f.ShowDialog(Me)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ProgTree = trv2
        ImgProg = iml2
        Dim f As New frmCompareProg
        f.ShowDialog(Me)
    End Sub

    Private Sub frmImport_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ProgTree = Nothing
        ImgProg = Nothing
    End Sub

End Class

Partial Public Class frmImportMag

    ''' <summary>
    ''' For frmImport: reads one file with the tblCfk format of its extension, as job does for each
    ''' workplace, into trv (devices) and trv1 (programs). False when no format fits. The instance
    ''' is never shown, so its timer is stopped and the progress events, which need a window, are
    ''' not handled.
    ''' </summary>
    Friend Function read_file(ByVal fileName As String, ByVal trv As TreeView, ByVal trv1 As TreeView, ByVal iml1 As ImageList, ByVal iml2 As ImageList) As Boolean
        Timer1.Enabled = False
        RemoveHandler SetPgr1, AddressOf jobPgr1Handler
        Dim strF As String = fileName.Substring(Math.Max(fileName.LastIndexOf("\"), fileName.LastIndexOf("/")) + 1)
        If strF.LastIndexOf(".") >= 0 Then strF = strF.Substring(strF.LastIndexOf(".") + 1) Else strF = "xxx"
        ds.Tables("tblCfk").Rows.Clear()
        If TypeOfVersion = "0" Then
            daCfk.SelectCommand.CommandText = "select * from tblCfk where fldF=? "
            daCfk.SelectCommand.Parameters.Clear()
            daCfk.SelectCommand.Parameters.AddWithValue("@fldF", strF)
            daCfk.Fill(ds, "tblCfk")
        End If
        If TypeOfVersion = "1" Then
            daSQLCfk.SelectCommand.CommandText = "select * from tblCfk where fldF=@fldF "
            daSQLCfk.SelectCommand.Parameters.Clear()
            daSQLCfk.SelectCommand.Parameters.AddWithValue("@fldF", strF)
            daSQLCfk.Fill(ds, "tblCfk")
        End If
        If ds.Tables("tblCfk").Rows.Count = 0 Then Return False
        Dim dr2 As DataRow = ds.Tables("tblCfk").Rows(0)
        Rasd1 = Trim(dr2("fldRasd1"))
        Cur_Coding = Trim(dr2("fldCoding"))
        StrKodCfk = dr2("fldKodCfk")
        S_fn = fileName
        Dim t As MytreeNode = Nothing
        decod(trv, trv1, t, iml1, iml2)
        Return True
    End Function

End Class

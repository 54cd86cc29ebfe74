Option Strict Off
Option Explicit On

Public Class ds_repo_seleOutlayM
    Inherits Global.System.Data.DataSet
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "ds_repo_seleOutlayM"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/ds_repo_seleOutlayM.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("ru-RU")
        Me.EnforceConstraints = true
    End Sub
End Class

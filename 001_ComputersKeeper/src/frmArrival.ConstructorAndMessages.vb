' Defines this part of the arrival form: its constructor, its disposal, and its fields, which are
' lookup string arrays, Russian user messages, flags and two datasets. The constructor builds the
' designer controls with InitializeComponent first, so init_comp runs only after they exist. The
' fields are shared with the other parts of the partial class.
Imports System.ComponentModel
Imports System.Data.OleDb


Partial Public Class frmArrival
    Inherits parent

#Region "Описание переменных"

    ''' <summary>
    ''' A VB bound of 2000 gives 2001 slots each, with indexes 0 through 2000.
    ''' </summary>
    Private arrSupp(2000), arrState(2000), arrDriver(2000), arrLiquidate(2000), arrPlacing(2000), arrDepot(2000), arrAdd(2000), arrPayer(2000) As String       ' массив
    Private sx As String = "?"
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' The container components are released only on an explicit dispose (disposing True), not
    ''' during finalization; the base form is disposed in both cases.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Описание переменных"

    Dim t_drop As New TreeNode()
    Dim s_snn As String = " сн № "
    Dim s_inn As String = " ин № "
    Dim maxDevice As Integer = 200000
    Dim enable_test As Boolean = False

    ''' <summary>
    ''' These message texts are kept in fields rather than inline literals.
    ''' </summary>
    Dim s1 As String = "Задайте конкретную модель."
    Dim s2 As String = "Ошибка ..."
    Dim s3 As String = "Превышено число устройств"
    Dim s4 As String = "Максимальное количество для данной версии = "
    Dim s5 As String = "Запись не найдена."
    Dim s6 As String = "Внимание ..."
    Dim s7 As String = "Есть комплектующие, удалите сначала их."
    Dim s8 As String = "Устройство в составе контейнера," & vbCr & "и не может быть перемещено."
    Dim s9 As String = "Устройство не допускает расходники."
    Dim s10 As String = "Товары не найдены."
    Dim s11 As String = "История сервисного обслуживания не заведена." & vbCr & "Будете заводить новую?"
    Dim s12 As String = "История перемещений не заведена."
    Dim s13 As String = "Допустимое число копий от 1 до 10."
    Dim s14 As String = "Допускается копировать устройство с комплектующими," & vbCr & "а не комплектующие без устройства."
    Dim s15 As String = "Максимальное число устройств для данной версии равно = "
    Dim s16 As String = "Вы хотите сохранить историю перемещения?"
    Dim s17 As String = "У устройства есть товары, удалите сначала их." & vbCr & "Устройство не может быть удалено."
    Dim s18 As String = "Устройство будет удалено. Вы уверены? "
    Dim s19 As String = "Вы хотите сохранить изменения?"

#End Region
    ''' <summary>
    ''' Each form instance gets its own two empty datasets.
    ''' </summary>
    Dim dsDev As New DataSet()
    Dim ds As New DataSet()

End Class

' Holds the state of a form that shows rows in a ListView and keeps two parallel sets of data
' access objects: ten OleDb adapters, each with its own numbered select, insert, update and delete
' commands, and ten SqlClient adapters with ten command builders, beside two typed datasets. The
' constructor runs the designer setup before init_comp, so init_comp always sees a form whose
' designer initialization has finished. Dispose releases the designer's component container and
' then hands off to the base form.
Partial Public Class frmShowHistoryMove
    Inherits parent
#Region " Объявление переменных "
    'Требуется для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each OleDb adapter owns four commands whose number suffix follows the adapter's place in
    ''' this list: 1 for sdaHistory through 10 for sdaSeleMove.
    ''' </summary>
    Friend WithEvents sdaHistory As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The OleDb connection; the SqlClient connection odc1 is declared separately, so the two
    ''' adapter sets do not share a connection object.
    ''' </summary>
    Friend WithEvents odc As System.Data.OleDb.OleDbConnection
    Friend WithEvents sdaDepot As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPlace As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPeople As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaFirm As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaShop As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaSite As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaState As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents sdaPlacing As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' One of the two typed datasets. The other, Ds_ShowHistoryMoveSele1, is declared after the
    ''' tenth adapter.
    ''' </summary>
    Friend WithEvents Ds_showHistoryMove1 As ds_showHistoryMove
    Friend WithEvents sdaSeleMove As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' This is the second typed dataset, declared separately from Ds_showHistoryMove1.
    ''' </summary>
    Friend WithEvents Ds_ShowHistoryMoveSele1 As ds_ShowHistoryMoveSele
    Private iml1 As ImageList
    ''' <summary>
    ''' Eleven fixed Russian captions, in order: installation date, state, person who installed,
    ''' installation reason, organization, department, section, storage place, workplace, employee
    ''' and note. They are assigned when the instance is created, before the constructor body runs.
    ''' </summary>
    Private s1 As String = "Дата установки"
    Private s2 As String = "Состояние"
    Private s3 As String = "Лицо произв.устан."
    Private s4 As String = "Причина установки"
    Private s5 As String = "Организация"
    Private s6 As String = "Подразделение"
    Private s7 As String = "Участок"
    Private s8 As String = "Место хранения"
    Private s9 As String = "Рабочее место"
    Private s10 As String = "Сотрудник"
    Private s11 As String = "Примечание"
    Private fff As Boolean
    Friend WithEvents lsv1 As System.Windows.Forms.ListView
    ''' <summary>
    ''' The SqlClient connection, distinct from the OleDb connection odc.
    ''' </summary>
    Private odc1 As System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Ten SqlClient adapters that mirror the OleDb adapters by name, but in a different order:
    ''' state and placing come before firm, shop and site.
    ''' </summary>
    Private sdaSQLHistory As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLState As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLPlacing As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLFirm As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLShop As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLSite As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLDepot As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLPlace As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLPeople As System.Data.SqlClient.SqlDataAdapter
    Private sdaSQLSeleMove As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Ten command builders, one for each SqlClient adapter by count. Which builder serves which
    ''' adapter is not fixed by these declarations.
    ''' </summary>
    Private cb1 As System.Data.SqlClient.SqlCommandBuilder
    Private cb2 As System.Data.SqlClient.SqlCommandBuilder
    Private cb3 As System.Data.SqlClient.SqlCommandBuilder
    Private cb4 As System.Data.SqlClient.SqlCommandBuilder
    Private cb5 As System.Data.SqlClient.SqlCommandBuilder
    Private cb6 As System.Data.SqlClient.SqlCommandBuilder
    Private cb7 As System.Data.SqlClient.SqlCommandBuilder
    Private cb8 As System.Data.SqlClient.SqlCommandBuilder
    Private cb9 As System.Data.SqlClient.SqlCommandBuilder
    Private cb10 As System.Data.SqlClient.SqlCommandBuilder
    ''' <summary>
    ''' A VB array bound of 3 gives four flags, indices 0 to 3, and each starts as False.
    ''' </summary>
    Private ArrGlF(3) As Boolean
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
#End Region
#Region " Конструктор "
    ''' <summary>
    ''' MyBase.New must come first so the inherited parent form is built before the designer code
    ''' adds controls to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Инициализации для Windows Form Designer
        InitializeComponent()
        ' Runs after InitializeComponent. Moving it earlier would run it before the designer setup
        ' has finished.
        init_comp()
    End Sub
#End Region
#Region " Dispose "

    'Форма переопределяет Dispose для очистки списка компонентов.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False (finalizer path), managed components are left alone and only the
        ' base cleanup runs.
        If disposing Then
            ' components stays Nothing if the designer never created a container, so it is checked
            ' before the call.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Reached on both paths, so the base form always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class

' A Windows Forms form derived from Computers_Keeper.parent that declares its text boxes and
' labels, several of them in pairs with suffixes 1 and 2, along with private SQL Server
' connection, data adapter and command builder fields shared by every part of this partial class.
' The constructor builds the controls with InitializeComponent and then calls init_comp. The
' Dispose override releases the designer's component container before handing off to the base
' form.
Partial Public Class repo_SeleCertificateInput1
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' The form keeps two message texts in Russian: a question asking whether to load data from the
    ''' tables, and a short warning caption beside it.
    ''' </summary>
    Dim s1 As String = "Хотите загрузить данные из таблиц ?"
    Dim s2 As String = "Внимание ..."
    ''' <summary>
    ''' A single connection field is declared for both data adapters below; none of these ADO.NET
    ''' fields is assigned in this part of the class.
    ''' </summary>
    Private odc1 As System.Data.SqlClient.SqlConnection
    Private sdaSQLDevice As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Two separate adapters are declared, so each can carry its own select command and fill its
    ''' own table independently of the other.
    ''' </summary>
    Private sdaSQLAkt As System.Data.SqlClient.SqlDataAdapter
    ''' <summary>
    ''' A SqlCommandBuilder derives the insert, update and delete commands for the adapter it is
    ''' attached to, based on that adapter's single-table select, so those commands need not be
    ''' written by hand.
    ''' </summary>
    Private cb1, cb2 As System.Data.SqlClient.SqlCommandBuilder

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents declarations let handlers be bound to these controls with Handles clauses;
    ''' the suffixes 1 and 2 mark paired boxes, each usually followed by its label.
    ''' </summary>
    Friend WithEvents dolDir As System.Windows.Forms.TextBox
    Friend WithEvents rash As System.Windows.Forms.TextBox
    Friend WithEvents DolDir1 As System.Windows.Forms.TextBox
    Friend WithEvents Rash1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NameOrg1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Adr1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tel1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Bank11 As System.Windows.Forms.TextBox
    Friend WithEvents Bank12 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents C1 As System.Windows.Forms.TextBox
    Friend WithEvents C2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Bank22 As System.Windows.Forms.TextBox
    Friend WithEvents Bank21 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Tel2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Adr2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NameOrg2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Osn1 As System.Windows.Forms.TextBox
    Friend WithEvents Osn2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Np As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Okfo As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents fldIn As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents fldSn As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents N1 As System.Windows.Forms.TextBox
    Friend WithEvents N2 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents M As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Price As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Y As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Har2 As System.Windows.Forms.TextBox
    Friend WithEvents Har1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Tu As System.Windows.Forms.TextBox
    Friend WithEvents Dor As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Z1 As System.Windows.Forms.TextBox
    Friend WithEvents Z2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Td As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Dol1 As System.Windows.Forms.TextBox
    Friend WithEvents Fio1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Fio2 As System.Windows.Forms.TextBox
    Friend WithEvents Dol2 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Fio4 As System.Windows.Forms.TextBox
    Friend WithEvents Dol4 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
        ' init_comp runs only after InitializeComponent, so the designer-created controls already
        ' exist by the time it is called.
        init_comp()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, that is, on an explicit
        ' Dispose rather than during finalization; components stays Nothing if the designer added
        ' no component to it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, whichever way disposing is set, so that it can release
        ' its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class

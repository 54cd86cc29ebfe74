Option Strict Off
Option Explicit On 
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
''' <summary>
''' Edits one lookup table at a time: the table name comes from SprNameTable when the form is built.
''' The list view shows the rows the user may see, the text boxes below edit the selected row, and
''' the buttons add, save, delete and export rows. init_comp sets the per-table settings that every
''' later handler reads: key and name columns, length limits, export arguments, delete-refusal
''' messages and any extra fields. Each database step is written twice, once through OleDb when
''' TypeOfVersion is "0" and once through SqlClient when it is "1". The shared DataSet ds is cleared
''' and refilled with only the needed rows before each view, save or add, and each list item's Tag
''' carries the row key between handlers.
''' </summary>
Public Class frmSpr
    Inherits parent

    ''' <summary>
    ''' init_comp must run after InitializeComponent because it configures the designer-created
    ''' controls (txtName, lsv1, the pictures, labels and buttons). Calling it earlier would touch
    ''' controls that do not exist yet.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

#Region "Переменные уровня формы"

    ''' <summary>
    ''' Image list for lsv1, filled in init_comp in a fixed order: index 0 is the image of p1 and
    ''' index 1 is the table-specific picture. Rows are created with image 1, and a row found
    ''' missing from the database is switched to image 0.
    ''' </summary>
    Dim iml1 As System.Windows.Forms.ImageList


    ''' <summary>
    ''' Working DataSet, reused by every handler and cleared first each time. OleDb Fill names its
    ''' table "Table" while SqlClient Fill names it after CurT, so the code always reaches it as
    ''' ds.Tables(0).
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Holds this group's tblGrDepot rows (fldKodGr = KodGr). It is filled only for tblSprDepot
    ''' when the group is not Str_Name_Adm, and the depot filters in init_comp and Button4_Click
    ''' read it.
    ''' </summary>
    Dim dsGr As New DataSet
    ''' <summary>
    ''' OleDb objects, used only when TypeOfVersion is "0". c is built from S_Con and shared by the
    ''' adapters and the delete command in Button2_Click.
    ''' </summary>
    Dim c As OleDb.OleDbConnection
    Dim da As OleDb.OleDbDataAdapter
    Dim daGrDepot As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' The command builders attach to their adapters and generate insert, update and delete
    ''' commands from the select statement, which the adapter needs when rows are written back.
    ''' </summary>
    Dim cb As OleDb.OleDbCommandBuilder
    Dim cbGrDepot As OleDb.OleDbCommandBuilder

    ''' <summary>
    ''' SqlClient counterparts, used only when TypeOfVersion is "1"; cSQL is built from S_Con1.
    ''' </summary>
    Dim cSQL As SqlClient.SqlConnection
    Dim daSQL As SqlClient.SqlDataAdapter
    Dim daSQLGrDepot As SqlClient.SqlDataAdapter
    Dim cbSQL As SqlClient.SqlCommandBuilder
    Dim cbSQLGrDepot As SqlClient.SqlCommandBuilder
    Dim MSprNameTable, MSprKod As String
    Dim sz1, sz2, sz3, sz4 As String
    ''' <summary>
    ''' Four permission flags returned by GlobAccess(CurT). Flag 0 allows loading the list, 1
    ''' governs the delete button (Button2), 2 the add button (Button3), and 3 both the save button
    ''' (Button1) and the export button (Button4).
    ''' </summary>
    Dim ArrGlF(3) As Boolean
    ''' <summary>
    ''' Shared current row: the loop variable in init_comp, and the row being read, edited or added
    ''' in the other handlers.
    ''' </summary>
    Dim dr As DataRow
    Dim drGr As DataRow
    ''' <summary>
    ''' Name of the edited table. It is set once from SprNameTable and spliced into every SQL
    ''' statement and table check in this form.
    ''' </summary>
    Dim CurT As String = ""
    ''' <summary>
    ''' Key column of CurT. Its value is stored in each list item's Tag and used in every where
    ''' clause that finds a single row.
    ''' </summary>
    Dim KodT As String = ""
    ''' <summary>
    ''' Display-name column of CurT. It sorts the list, fills the first column and is the column
    ''' searched by seekName.
    ''' </summary>
    Dim NameT As String = ""
    ''' <summary>
    ''' Message shown when the first reference check in Button2_Click finds a row that uses the
    ''' record.
    ''' </summary>
    Dim sz As String = ""
    ''' <summary>
    ''' Message for the second reference check. It stays empty for tables that have only one check.
    ''' </summary>
    Dim szz As String = ""
    ''' <summary>
    ''' The two values sxlt and sxlt1 are passed unchanged as the first two arguments of
    ''' Export_At_Excel.
    ''' </summary>
    Dim sxlt As String = ""
    Dim sxlt1 As String = ""
    ''' <summary>
    ''' Index of the row preselected in pick mode. It is -1 until init_comp sets it, and frmSpr_Load
    ''' scrolls the list to it.
    ''' </summary>
    Dim kItemShow As Integer = -1

#End Region
    ''' <summary>
    ''' Runs once from the constructor. It chooses the per-table settings, loads the rows the user
    ''' may see, shows extra fields for the few tables that have them, fills lsv1 and sets button
    ''' visibility. KodT and NameT must be set before the select is built, and ArrGlF must be read
    ''' before the list is filled.
    ''' </summary>
    Private Sub init_comp()
        iml1 = New System.Windows.Forms.ImageList

        ' A table name that matches no Case below leaves KodT, NameT, the messages and the export
        ' names at their empty defaults.
        CurT = SprNameTable

        ' Only one connection is created and the other stays Nothing, so every later database step
        ' tests TypeOfVersion the same way.
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
        End If

        Select Case CurT
            Case "tblSprPlacing"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctPlacing.Image)
                KodT = "fldKodPlacing"
                NameT = "fldName"
                ' MaxLength caps the typed name per table: 150 for service, post, extras and
                ' program names, 50 for program types, 30 for units and domains, and 40 elsewhere.
                txtName.MaxLength = 40
                sxlt = "SprPlacing.xlt"
                sxlt1 = "Placing"
                ' Me is required here because the local array sz, declared later in this method,
                ' hides the field for the whole method body.
                Me.sz = "Запись не может быть удалена, т.к. в базе устройств" & Chr(13) & _
                "есть такая причина установки. Необходимо сначала её удалить."
                szz = ""
                Me.Text = "Картотека причин установки ( для сортировки выберите заголовок столбца )"
            Case "tblSprService"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctServ.Image)
                KodT = "fldKodService"
                NameT = "fldNameService"
                txtName.MaxLength = 150
                sxlt = "SprService.xlt"
                sxlt1 = "Service"
                Me.sz = "Запись не может быть удалена, т.к. в истории фактически выполненных работ" & Chr(13) & _
                "есть такой вид сервисного обслуживания. Необходимо сначала удалить его."
                ' Service types are checked twice on delete (completed-work history, then planned
                ' work), so this table also needs the second message.
                szz = "Запись не может быть удалена, т.к. в истории плановых работ" & Chr(13) & _
                "есть такой вид сервисного обслуживания. Необходимо сначала удалить его."
                Me.Text = "Картотека видов сервисного обслуживания ( для сортировки выберите заголовок столбца )"
            Case "tblSprLiquidate"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctLiquidate.Image)
                KodT = "fldKodLiquidate"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprLiquidate.xlt"
                sxlt1 = "Liquidate"
                Me.sz = "Запись не может быть удалена, т.к. в базе устройств" & Chr(13) & _
                "есть такая причина ликвидации. Необходимо сначала её удалить."
                szz = ""
                Me.Text = "Картотека причин ликвидации ( для сортировки выберите заголовок столбца )"
            Case "tblSprDriver"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctDriver.Image)
                KodT = "fldKodDriver"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprDriver.xlt"
                sxlt1 = "Driver"
                Me.sz = "Запись не может быть удалена, т.к. в базе устройств" & Chr(13) & _
                "есть эта характеристика драйвера. Необходимо сначала её удалить."
                szz = ""
                Me.Text = "Картотека характеристик драйверов ( для сортировки выберите заголовок столбца )"
            Case "tblSprState"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctState.Image)
                KodT = "fldKodState"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprState.xlt"
                sxlt1 = "State"
                Me.sz = "Запись не может быть удалена, т.к. в базе устройств" & Chr(13) & _
                "есть эта характеристика состояния устройства. Необходимо сначала её удалить."
                szz = ""
                Me.Text = "Картотека состояний устройств ( для сортировки выберите заголовок столбца )"
            Case "tblTypeProgram"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctType.Image)
                KodT = "fldKodTypeProgram"
                NameT = "fldName"
                txtName.MaxLength = 50
                sxlt = "SprTypeProgram.xlt"
                sxlt1 = "TypeProgram"
                Me.sz = "Запись не может быть удалена, т.к. есть установленные программы" & Chr(13) & _
                "этого типа. Необходимо сначала их удалить."
                szz = ""
                Me.Text = "Картотека типов программного обеспечения ( для сортировки выберите заголовок столбца )"
            Case "tblSprNation"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctNation.Image)
                KodT = "fldKodNation"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprNation.xlt"
                sxlt1 = "Nation"
                Me.sz = "Запись не может быть удалена, т.к. в картотеке сотрудников" & Chr(13) & _
                "есть сотрудники данной национальности. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Картотека национальностей ( для сортировки выберите заголовок столбца )"
            Case "tblSprNationality"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctNationality.Image)
                KodT = "fldKodNationality"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprNationality.xlt"
                sxlt1 = "Nationality"
                Me.sz = "Запись не может быть удалена, т.к. в картотеке сотрудников" & Chr(13) & _
                "есть сотрудники с данным гражданством. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Гражданство ( для сортировки выберите заголовок столбца )"
            Case "tblSprFamilyStatus"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctFamilyStatus.Image)
                KodT = "fldKodFamilyStatus"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprFamilyStatus.xlt"
                sxlt1 = "FamilyStatus"
                Me.sz = "Запись не может быть удалена, т.к. в картотеке сотрудников" & Chr(13) & _
                "есть сотрудники с таким семейным положением. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Семейное положение ( для сортировки выберите заголовок столбца )"
            Case "tblSprRelation"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctRelation.Image)
                KodT = "fldKodRelation"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprRelation.xlt"
                sxlt1 = "Relation"
                Me.sz = "Запись не может быть удалена, т.к. в составе семьи сотрудников " & Chr(13) & _
                "есть члены с такой степенью родства. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Степени родства ( для сортировки выберите заголовок столбца )"
            Case "tblSprTypeHoliday"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctTypeHoliday.Image)
                KodT = "fldKodTypeHoliday"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprTypeHoliday.xlt"
                sxlt1 = "TypeHoliday"
                Me.sz = "Запись не может быть удалена, т.к. есть сотрудники " & Chr(13) & _
                "с данным видом отпуска. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Виды отпусков ( для сортировки выберите заголовок столбца )"
            Case "tblSprEducation"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctEducation.Image)
                KodT = "fldKodEducation"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprEducation.xlt"
                sxlt1 = "Education"
                Me.sz = "Запись не может быть удалена, т.к. есть сотрудники " & Chr(13) & _
                "с данным образованием. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Образование ( для сортировки выберите заголовок столбца )"
            Case "tblSprTypeTraining"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctTypeTraining.Image)
                KodT = "fldKodTypeTraining"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprTypeTraining.xlt"
                sxlt1 = "TypeTraining"
                Me.sz = "Запись не может быть удалена, т.к. есть сотрудники " & Chr(13) & _
                "с данным видом обучения. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Виды обучения ( для сортировки выберите заголовок столбца )"
            Case "tblSprDocuments"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctSprDocuments.Image)
                KodT = "fldKodDocument"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprDocuments.xlt"
                sxlt1 = "SprDocuments"
                Me.sz = "Запись не может быть удалена, т.к. есть сотрудники " & Chr(13) & _
                "с данным видом документа. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Документы ( для сортировки выберите заголовок столбца )"

            Case "tblSprPost"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pctSprPost.Image)
                KodT = "fldKodPost"
                NameT = "fldName"
                txtName.MaxLength = 150
                sxlt = "SprPost.xlt"
                sxlt1 = "SprPost"
                Me.sz = "Запись не может быть удалена, т.к. есть сотрудники " & Chr(13) & _
                "с данной должностью. Необходимо удалить сначала их."
                szz = ""
                Me.Text = "Должности ( для сортировки выберите заголовок столбца )"

            Case "tblEdizm"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pEdizm.Image)
                KodT = "fldKodEdizm"
                NameT = "fldName"
                txtName.MaxLength = 30
                sxlt = "SprEdizm.xlt"
                sxlt1 = "Edizm"
                Me.sz = "Запись не может быть удалена, т.к. в картотеке поступлений товаров" & Chr(13) & _
                "есть эта единица измерения. Необходимо сначала её удалить."
                szz = "Запись не может быть удалена, т.к. в справочнике видов устройств" & Chr(13) & _
                "есть эта единица измерения. Необходимо сначала её удалить."
                Me.Text = "Картотека единиц измерения ( для сортировки выберите заголовок столбца )"

            Case "tblSprDop"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pDop.Image)
                KodT = "fldKodAdd"
                NameT = "fldNameDop"
                txtName.MaxLength = 150
                sxlt = "SprDop.xlt"
                sxlt1 = "Dop"
                Me.sz = "Запись не может быть удалена, т.к. в картотеке поступлений товаров" & Chr(13) & _
                "есть это дополнение. Необходимо сначала его удалить."
                szz = "Запись не может быть удалена, т.к. в базе устройств" & Chr(13) & _
                "есть это дополнение. Необходимо сначала его удалить."
                Me.Text = "Картотека дополнений ( для сортировки выберите заголовок столбца )"

            Case "tblSprDepot"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pDepot.Image)
                KodT = "fldKodDepot"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprDepot.xlt"
                sxlt1 = "Depot"
                Me.sz = "Запись не может быть удалена, т.к. на этом складе есть товары" & Chr(13) & _
                "Необходимо сначала их удалить."
                szz = "Запись не может быть удалена, т.к. на этом складе есть устройства" & Chr(13) & _
                "Необходимо сначала их удалить."
                Me.Text = "Картотека складов ( для сортировки выберите заголовок столбца )"
                ' Only the depot table gets ContextMenu1, so MenuItem1_Click and MenuItem2_Click
                ' are reachable only from a depot list.
                lsv1.ContextMenu = ContextMenu1
                ' Groups other than Str_Name_Adm load their tblGrDepot links. Depots linked to
                ' this group are later hidden from both the list and the export.
                If NameGr <> Str_Name_Adm Then
                    If TypeOfVersion = "0" Then
                        daGrDepot = New OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr='" & KodGr & "' ", c)
                        'Добавление расширенных функций при изменении, удалении и добавлении строк
                        'в целях обеспечения целостности данных с источником
                        cbGrDepot = New OleDb.OleDbCommandBuilder(daGrDepot)
                        ' Fill opens a closed connection and closes it again afterwards, so no
                        ' explicit Open is needed here or in the other Fill calls.
                        daGrDepot.Fill(dsGr, "tblGrDepot")
                    End If
                    If TypeOfVersion = "1" Then
                        daSQLGrDepot = New SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr='" & KodGr & "' ", cSQL)
                        'Добавление расширенных функций при изменении, удалении и добавлении строк
                        'в целях обеспечения целостности данных с источником
                        cbSQLGrDepot = New SqlClient.SqlCommandBuilder(daSQLGrDepot)
                        daSQLGrDepot.Fill(dsGr, "tblGrDepot")
                    End If
                End If

            Case "tblSprProgramms"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pProgram.Image)
                KodT = "fldKodProgramm"
                NameT = "fldNameProg"
                txtName.MaxLength = 150
                sxlt = "SprProgram.xlt"
                sxlt1 = "Program"
                Me.sz = "Запись не может быть удалена, т.к. данная программа используется в организации."
                szz = ""
                Me.Text = "Картотека программного обеспечения ( для сортировки выберите заголовок столбца )"

            Case "tblDomain"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pDomain.Image)
                KodT = "fldKodDomain"
                NameT = "fldName"
                txtName.MaxLength = 30
                sxlt = "SprDomain.xlt"
                sxlt1 = "Domain"
                Me.sz = "Запись не может быть удалена, т.к. в этом домене есть сотрудники."
                szz = "Запись не может быть удалена, т.к. в этом домене есть рабочие места."
                Me.Text = "Картотека доменов ( для сортировки выберите заголовок столбца )"
            Case "tblSprCorp"
                iml1.Images.Add(p1.Image)
                iml1.Images.Add(pCorp.Image)
                KodT = "fldKodCorp"
                NameT = "fldName"
                txtName.MaxLength = 40
                sxlt = "SprCorp.xlt"
                sxlt1 = "Corp"
                Me.sz = "Запись не может быть удалена, т.к. производитель есть в базе моделей устройств."
                szz = "Запись не может быть удалена, т.к. производитель есть в базе видов товаров."
                Me.Text = "Картотека производителей оборудования ( для сортировки выберите заголовок столбца )"
        End Select

        'Выбор элемента из списка
        If PEnableSprSele Then
            ' Pick mode: the title tells the user that a double-click chooses a row, which
            ' lsv1_DoubleClick then handles.
            Me.Text = Me.Text + " / Выбор строки - двойным щелчком левой кнопкой мыши /"
        End If

        Dim strWhereGlAccess As String = ""
        ' Users outside Str_Name_Adm who lack PEnableShow see only the rows whose fldUser equals
        ' their UsName; everyone else sees all rows. The same rule is rebuilt in Button4_Click for
        ' the export.
        If NameGr <> Str_Name_Adm And PEnableShow = False Then
            strWhereGlAccess = " where fldUser='" & UsName & "' "
        End If


        If TypeOfVersion = "0" Then
            ' Rows come back ordered by NameT. This sets the initial list order and so the index
            ' that kItem records.
            da = New OleDb.OleDbDataAdapter("select * from " + CurT + strWhereGlAccess + " order by " & NameT, c)
            'Добавление расширенных функций при изменении, удалении и добавлении строк
            'в целях обеспечения целостности данных с источником
            cb = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds)
        End If
        If TypeOfVersion = "1" Then
            daSQL = New SqlClient.SqlDataAdapter("select * from " + CurT + strWhereGlAccess + " order by " & NameT, cSQL)
            'Добавление расширенных функций при изменении, удалении и добавлении строк
            'в целях обеспечения целостности данных с источником
            cbSQL = New SqlClient.SqlCommandBuilder(daSQL)
            ' The SqlClient fill names the table after CurT while the OleDb fill uses the default
            ' name; both are read as ds.Tables(0).
            daSQL.Fill(ds, CurT)
        End If
        ' The "?" text stays only until a row is selected, when lsv1_SelectedIndexChanged loads
        ' the real values.
        txtName.Text = "?"
        txtNote.Text = "?"

        ' RefrTxt is hooked to Leave on the name and note boxes here, and on TextBox1 and TextBox2
        ' below only for the tables that use them.
        AddHandler txtName.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt


        ' The extra fields are mapped per table: depot to fldAdr and fldFio, programs to fldCorp
        ' and fldKey, domains to fldAdmName and fldContr, manufacturers to fldWww only. The same
        ' mapping is repeated in lsv1_SelectedIndexChanged, Button3_Click and Button1_Click and
        ' must stay in step.
        If CurT = "tblSprDepot" Then
            Label1.Visible = True
            Label2.Visible = True
            TextBox1.Visible = True
            TextBox2.Visible = True
            Label1.Text = "Расположение"
            Label2.Text = "Ответственный сотрудник"
            TextBox1.MaxLength = 50
            TextBox2.MaxLength = 30
        End If
        If CurT = "tblSprProgramms" Then
            Label1.Visible = True
            Label2.Visible = True
            TextBox1.Visible = True
            TextBox2.Visible = True
            Label1.Text = "Данные о разработчике"
            Label2.Text = "Регистрационный ключ"
            TextBox1.MaxLength = 150
            TextBox2.MaxLength = 150
        End If
        If CurT = "tblDomain" Then
            Label1.Visible = True
            Label2.Visible = True
            TextBox1.Visible = True
            TextBox2.Visible = True
            Label1.Text = "Администратор"
            Label2.Text = "Контроллер домена"
            TextBox1.MaxLength = 30
            TextBox2.MaxLength = 30
        End If
        ' Manufacturers use only TextBox1. TextBox1_TextChanged copies its text into llb_www,
        ' which is made visible only here.
        If CurT = "tblSprCorp" Then
            Label1.Visible = True
            TextBox1.Visible = True
            llb_www.Visible = True
            Label1.Text = "WWW"
            TextBox1.MaxLength = 40
            TextBox1.Text = "?"
            AddHandler TextBox1.Leave, AddressOf RefrTxt
        End If
        ' The corp block above already hooks TextBox1. This block hooks both boxes for the three
        ' two-field tables, so no box gets RefrTxt twice.
        If CurT = "tblSprDepot" Or _
            CurT = "tblSprProgramms" Or _
            CurT = "tblDomain" Then
            TextBox1.Text = "?"
            TextBox2.Text = "?"
            AddHandler TextBox1.Leave, AddressOf RefrTxt
            AddHandler TextBox2.Leave, AddressOf RefrTxt
        End If
        If CurT = "tblSprState" Then
            ' For states, Label3 becomes a colour swatch placed where TextBox1 would be, and its
            ' click opens the colour picker in Label3_Click.
            Label3.Location = New System.Drawing.Point(TextBox1.Location.X, TextBox1.Location.Y)
            Label3.Visible = True
            Label1.Visible = True
            ' The check box sits 8 pixels right of the swatch. A swatch at (120, 200) that is 60
            ' wide puts CheckColor at (188, 200).
            CheckColor.Location = New System.Drawing.Point(Label3.Location.X + Label3.Size.Width + 8, Label3.Location.Y)
            CheckColor.Visible = True

            ' Lang "1" selects the Russian caption and any other value the English one.
            If Lang = "1" Then
                Label1.Text = "Цвет"
            Else
                Label1.Text = "Color"
            End If
        End If


        ' Items use the images from iml1: index 1 for normal rows and index 0 for rows found
        ' deleted.
        lsv1.SmallImageList = iml1
        lsv1.View = View.Details

        ' The five columns are fixed in this order. sz(0) to sz(4) and SubItems(0) to SubItems(4)
        ' in every handler follow the same order: name, note, change date, user, operator.
        lsv1.Columns.Add("Наименование", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Примечание", 250, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дата модификации", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("Пользователь", 150, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 150, HorizontalAlignment.Left)

        ' This local array hides the message field sz for the whole of init_comp.
        Dim sz(4) As String


        Dim lsvi As ListViewItem
        ' kItem starts at 0, so in pick mode the first row is chosen when no row name equals
        ' PSprName.
        Dim kItem As Integer = 0

        ' When view permission is missing nothing is loaded. The list stays empty and focus goes
        ' to Button3.
        ArrGlF = GlobAccess(CurT)
        If ArrGlF(0) Then
            'Просмотр
            If (CurT = "tblSprDepot") AndAlso (NameGr <> Str_Name_Adm) Then

                ' For a non-admin depot list, every depot whose code appears in the group's
                ' tblGrDepot rows has its name blanked in memory, and the loop below skips
                ' blank-named depots. With depots D1, D2 and D3 and only D2 linked to the group,
                ' the list shows D1 and D3. Every handler that reuses ds clears it first, so the
                ' blanking is discarded.
                For Each dr In ds.Tables(0).Rows
                    ' The filter is built as fldKodDepot = 'code' and run against the in-memory
                    ' tblGrDepot table, counting current rows only.
                    Dim fExpr As String = "fldKodDepot = '" + dr("fldKodDepot") + "'"
                    Dim fSort As String = ""
                    Dim foundRows() As DataRow
                    foundRows = dsGr.Tables("tblGrDepot").Select(fExpr, fSort, DataViewRowState.CurrentRows)
                    If foundRows.Length > 0 Then
                        dr("fldName") = ""
                    End If
                Next dr

            End If

            Dim FlShow As Boolean = False
            ' Depots are shown only when their name is non-blank after the filter, which also
            ' hides depots stored with a blank name. All other tables show every loaded row.
            For Each dr In ds.Tables(0).Rows
                If CurT = "tblSprDepot" Then
                    If dr("fldName").ToString.Trim = "" Then
                        FlShow = False
                    Else
                        FlShow = True
                    End If
                Else
                    FlShow = True
                End If
                If FlShow Then
                    sz(0) = loadText(dr, NameT)
                    sz(1) = loadText(dr, "fldNote")
                    sz(2) = CStr(dr("fldChange"))
                    sz(3) = loadText(dr, "fldUser")
                    sz(4) = loadText(dr, "fldOperator")
                    ' The item's texts come from sz in column order, and image 1 is the table
                    ' picture.
                    lsvi = New ListViewItem(sz, 1)
                    If CurT = "tblSprState" Then
                        ' A state row with fldColor set is painted with its stored RGB bytes; fldR
                        ' 255, fldG 0 and fldB 0 gives a red row.
                        If dr("fldColor") = True Then
                            lsvi.BackColor = Color.FromArgb(dr("fldR"), dr("fldG"), dr("fldB"))
                        End If
                    End If
                    ' The Tag keeps the row key. Selection, save, delete, menus and pick mode all
                    ' find the database row through it.
                    lsvi.Tag = dr.Item(KodT)
                    lsv1.Items.Add(lsvi)
                    If PEnableSprSele Then
                        ' The loop continues after a match, so when several rows carry the name
                        ' PSprName the last one wins.
                        If lsvi.SubItems(0).Text = PSprName Then
                            kItem = lsvi.Index
                        End If
                    End If
                End If

            Next dr
            ' setMagazineRead is called only when viewing is permitted, once after the list is
            ' filled.
            setMagazineRead(CurT)
        End If

        ' In pick mode the matched row (or the first row) is selected and kItemShow is remembered
        ' for scrolling on Load. Otherwise the first row is selected, and an empty list sends
        ' focus to the add button.
        If lsv1.Items.Count > 0 Then
            If PEnableSprSele Then
                If kItem <= lsv1.Items.Count - 1 Then
                    kItemShow = kItem
                    lsv1.Items(kItem).Selected = True
                    lsv1.Select()
                Else
                    lsv1.Items(0).Selected = True
                    lsv1.Select()
                End If
            Else
                lsv1.Items(0).Selected = True
                lsv1.Select()
            End If
        Else
            Button3.Select()
        End If

        ' Visibility comes from the permission flags. Save and export share flag 3 and are shown
        ' or hidden together.
        Button2.Visible = ArrGlF(1)
        Button3.Visible = ArrGlF(2)
        Button1.Visible = ArrGlF(3)
        Button4.Visible = ArrGlF(3)


    End Sub

    ''' <summary>
    ''' Re-reads the selected row from the database by its Tag instead of trusting the list text, so
    ''' changes made by other users appear. It also decides whether the current user may save or
    ''' delete that row.
    ''' </summary>
    Private Sub lsv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.SelectedIndexChanged
        If lsv1.SelectedItems.Count > 0 Then
            Try
                ' Errors from Clear are ignored. Clear removes rows but keeps the columns, so the
                ' refill reuses the same table.
                ds.Clear()
            Catch ex As Exception
            End Try

            If TypeOfVersion = "0" Then
                ' The adapter's select is narrowed to the single row whose KodT equals the Tag.
                ' Later update_table calls in this form run with this narrowed adapter.
                da.SelectCommand.CommandText = _
                "select * from " + CurT + " where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                da.Fill(ds)
            End If
            If TypeOfVersion = "1" Then
                daSQL.SelectCommand.CommandText = _
                "select * from " + CurT + " where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                daSQL.Fill(ds, CurT)
            End If
            ' No returned row means the key no longer exists in the table, which is handled in the
            ' Else branch below.
            If ds.Tables(0).Rows.Count > 0 Then
                dr = ds.Tables(0).Rows(0)
                txtName.Text = loadText(dr, NameT)
                txtNote.Text = loadText(dr, "fldNote")
                tUser.Text = loadText(dr, "fldUser")
                tOperator.Text = loadText(dr, "fldOperator")
                tChange.Text = CStr(dr("fldChange"))
                If CurT = "tblSprDepot" Then
                    TextBox1.Text = loadText(dr, "fldAdr")
                    TextBox2.Text = loadText(dr, "fldFio")
                End If
                If CurT = "tblSprProgramms" Then
                    TextBox1.Text = loadText(dr, "fldCorp")
                    TextBox2.Text = loadText(dr, "fldKey")
                End If
                If CurT = "tblDomain" Then
                    TextBox1.Text = loadText(dr, "fldAdmName")
                    TextBox2.Text = loadText(dr, "fldContr")
                End If
                If CurT = "tblSprCorp" Then
                    TextBox1.Text = loadText(dr, "fldWww")
                End If
                If CurT = "tblSprState" Then
                    ' The check box follows fldColor. The swatch shows the stored colour, or
                    ' Label1's background when colouring is off.
                    CheckColor.Checked = dr("fldColor")
                    If dr("fldColor") = True Then
                        Label3.BackColor = Color.FromArgb(dr("fldR"), dr("fldG"), dr("fldB"))
                    Else
                        Label3.BackColor = Label1.BackColor
                    End If
                End If

                ' A row counts as the user's own when fldUser matches UsName after trimming and
                ' ignoring case. For someone else's row, a non-admin can save only with PEnableMod
                ' and delete only with PEnableDele, and each is still capped by ArrGlF. Admins and
                ' owners get the plain ArrGlF flags.
                If NameGr <> Str_Name_Adm And UCase(loadText(dr, "fldUser")).ToUpper.Trim <> UsName.ToUpper.Trim Then
                    If PEnableMod = False Then
                        Button1.Enabled = False
                    Else
                        Button1.Enabled = ArrGlF(3)
                    End If
                    If PEnableDele = False Then
                        Button2.Enabled = False
                    Else
                        Button2.Enabled = ArrGlF(1)
                    End If

                Else
                    Button1.Enabled = ArrGlF(3)
                    Button2.Enabled = ArrGlF(1)
                End If

            Else
                ' The row is gone, so the item is switched to image 0 with ssdel as its name and
                ' blank other columns. It stays in the list until it is deleted or the form is
                ' reopened.
                Button1.Enabled = ArrGlF(3)
                Button2.Enabled = ArrGlF(1)
                lsv1.SelectedItems(0).ImageIndex = 0
                With lsv1.SelectedItems(0)
                    .SubItems(0).Text = ssdel
                    .SubItems(1).Text = ""
                    .SubItems(2).Text = ""
                    .SubItems(3).Text = ""

                    .SubItems(4).Text = ""
                End With
            End If
        Else
            ' With no selection the buttons fall back to the plain permission flags.
            Button1.Enabled = ArrGlF(3)
            Button2.Enabled = ArrGlF(1)
        End If

    End Sub

    ''' <summary>
    ''' Adds a new row built from whatever the edit fields currently hold, usually the selected
    ''' row's values unless changed. It writes the row, then appends a list item for it.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Добавление строки
        Dim lsvi As ListViewItem
        ' Clearing first leaves the table empty, so only the new row is in ds when it is written.
        Try
            ds.Clear()
        Catch ex As Exception
        End Try

        ' NewRow still works after Clear because the columns are kept.
        dr = ds.Tables(0).NewRow

        ' add_tmp receives the new row and the key column before any field is filled. The key
        ' later stored in the item's Tag is read from the row after these helpers have run.
        add_tmp(dr, KodT)

        dr(NameT) = txtName.Text
        dr("fldNote") = txtNote.Text

        If CurT = "tblSprDepot" Then
            dr("fldAdr") = TextBox1.Text
            dr("fldFio") = TextBox2.Text
        End If
        If CurT = "tblSprProgramms" Then
            dr("fldCorp") = TextBox1.Text
            dr("fldKey") = TextBox2.Text
        End If
        If CurT = "tblDomain" Then
            dr("fldAdmName") = TextBox1.Text
            dr("fldContr") = TextBox2.Text
        End If
        If CurT = "tblSprCorp" Then
            dr("fldWww") = TextBox1.Text
        End If

        If CurT = "tblSprState" Then
            dr("fldColor") = CheckColor.Checked
            If CheckColor.Checked = True Then
                dr("fldR") = Label3.BackColor.R
                dr("fldG") = Label3.BackColor.G
                dr("fldB") = Label3.BackColor.B
            Else
                dr("fldR") = 0
                dr("fldG") = 0
                dr("fldB") = 0
            End If
        End If

        ' add_Row1 runs before update_table. The OleDb and SqlClient calls to update_table differ
        ' only in the extra False argument.
        add_Row1(ds, dr, 0, KodT)
        If TypeOfVersion = "0" Then
            update_table(ds, da, CurT, KodT, dr, False, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, daSQL, CurT, KodT, dr, 1)
        End If

        ' The user, operator and change date shown come from the row after it is saved, not from
        ' the text boxes.
        tUser.Text = CStr(dr("fldUser"))
        tOperator.Text = CStr(dr("fldOperator"))
        tChange.Text = CStr(dr("fldChange"))

        Dim sz(4) As String
        sz(0) = txtName.Text
        sz(1) = txtNote.Text
        sz(2) = tChange.Text
        sz(3) = tUser.Text
        sz(4) = tOperator.Text

        ' The new item is appended at the end regardless of the current sort, then selected and
        ' scrolled into view.
        lsvi = New ListViewItem(sz, 1)
        If CurT = "tblSprState" Then
            If dr("fldColor") = True Then
                lsvi.BackColor = Color.FromArgb(dr("fldR"), dr("fldG"), dr("fldB"))
            End If
        End If
        lsvi.Tag = dr.Item(KodT)
        lsv1.Items.Add(lsvi)

        lsv1.Items(lsv1.Items.Count - 1).Selected = True
        lsv1.Select()
        lsv1.EnsureVisible(lsvi.Index)


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Удаление строки
        Dim iind As Integer
        If lsv1.SelectedItems.Count > 0 Then
            ' Deletion happens only after OK. It then refuses to remove the last record and runs
            ' the reference checks for CurT, and any hit shows sz or szz and leaves before the
            ' delete.
            If MsgBox("Запись будет удалена. Вы уверены?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                ' Counts every row of CurT. A table with exactly one row keeps it: the message is
                ' shown and nothing is deleted.
                If tblCommand1("select count(" & KodT.Trim & ") as k from " & CurT & " ") = 1 Then
                    MsgBox("Данные не удалены, т.к. в базе не может быть меньше одной записи.", MsgBoxStyle.Information, "Внимание ...")
                    Exit Sub
                End If
                ' cm is typed As Object and bound late, so the same With blocks drive either an
                ' OleDbCommand on c or a SqlCommand on cSQL.
                Dim cm As Object = Nothing

                If TypeOfVersion = "0" Then
                    cm = New OleDb.OleDbCommand("select * from " + CurT + " where " + KodT + "='xxx' ", c)
                End If
                If TypeOfVersion = "1" Then
                    cm = New SqlClient.SqlCommand("select * from " + CurT + " where " + KodT + "='xxx' ", cSQL)
                End If
                ' Every Exit Sub inside the checks still passes through Finally, which closes the
                ' connection and disposes the command.
                Try
                ' Placing reasons, liquidation reasons, drivers and states share one check against
                ' tblDevice, each using its own key column.
                If CurT = "tblSprPlacing" Or _
                    CurT = "tblSprLiquidate" Or _
                    CurT = "tblSprDriver" Or _
                    CurT = "tblSprState" Then
                    'Проверка на наличие в базе устройств такой причины установки
                    With cm
                        .CommandText = "select * from tblDevice where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        ' ExecuteScalar returns the first column of the first matching row, or
                        ' Nothing when none match. Under late binding Nothing equals "", so a
                        ' referencing row with a non-empty first column stops the deletion.
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprService" Then
                    'Проверка на наличие вхождения в таблицу истории работ
                    With cm
                        .CommandText = "select * from tblHistoryService where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                        ' The same command is reused: the text is replaced, and the connection is
                        ' opened only if it is closed.
                        .CommandText = "select * from tblPlanService where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        'Проверка на наличие вхождения в таблицу плановых работ
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(szz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblEdizm" Then
                    'Проверка на наличие вхождения в таблицу движения товаров
                    With cm
                        .CommandText = "select * from tblArrivalOutlay where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                        'Проверка на наличие вхождения в таблицу моделей
                        .CommandText = "select * from tblSprModel where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "

                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(szz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If

                    End With
                End If
                If CurT = "tblSprDop" Then
                    With cm
                        .CommandText = "select * from tblArrivalOutlay where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                        ' Extras are checked first in goods movements (message sz) and then in
                        ' devices (message szz).
                        .CommandText = "select * from tblDevice where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(szz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprDepot" Then
                    'Проверка на наличие вхождения в таблицу движения товаров
                    With cm
                        ' Depots are checked in goods movements and then in devices, and only when
                        ' both are clear are the depot's links removed.
                        .CommandText = "select * from tblMotionOutlay where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                        'Проверка на наличие вхождения в таблицу устройств
                        .CommandText = "select * from tblDevice where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(szz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                        ' The depot's tblGrDepot links are deleted before the depot row itself, so
                        ' no group link points at a missing depot. This runs inside the checks, so
                        ' it happens only after both checks pass.
                        tblCommand("delete from tblGrDepot where fldKodDepot='" + lsv1.SelectedItems(0).Tag + "' ")

                    End With
                End If
                If CurT = "tblSprProgramms" Then
                    'Проверка на наличие вхождения в таблицу установленных программ
                    With cm
                        .CommandText = "select * from tblProgramms where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblTypeProgram" Then
                    'Проверка на наличие вхождения в таблицу установленных программ
                    With cm
                        ' A program type is blocked when any catalogue program in tblSprPrograms
                        ' carries its key.
                        .CommandText = "select fldKodProgramm from tblSprProgramms where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With

                End If
                If CurT = "tblDomain" Then
                    'Проверка на наличие вхождения в таблицу работников
                    With cm
                        ' A domain is blocked by employees in tblSprPeople (message sz) and then
                        ' by workplaces in tblSprPlace (message szz).
                        .CommandText = "select * from tblSprPeople where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                        .CommandText = "select * from tblSprPlace where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(szz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprCorp" Then
                    With cm
                        ' A manufacturer is blocked by device models and then by goods models in
                        ' tblModelOutlay.
                        .CommandText = "select * from tblSprModel where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                        'Проверка на наличие вхождения в таблицу расходования
                        .CommandText = "select * from tblModelOutlay where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(szz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprNation" Then
                    With cm
                        .CommandText = "select * from tblSprPeople where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprNationality" Then
                    With cm
                        .CommandText = "select * from tblSprPeople where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprFamilyStatus" Then
                    With cm
                        .CommandText = "select * from tblSprPeople where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprRelation" Then
                    With cm
                        .CommandText = "select * from tblFamily where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprTypeHoliday" Then
                    With cm
                        .CommandText = "select * from tblHoliday where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprEducation" Then
                    With cm
                        .CommandText = "select * from tblSprPeople where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprTypeTraining" Then
                    With cm
                        .CommandText = "select * from tblTraining where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprDocuments" Then
                    With cm
                        .CommandText = "select * from tblDocuments where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    End With
                End If
                If CurT = "tblSprPost" Then
                    With cm
                        ' A post is checked in tblWorkBook by its key, then in tblSprPeople by
                        ' name, and both checks use message sz.
                        .CommandText = "select * from tblWorkBook where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If

                        ' People refer to a post by its name text in fldDol, not by key.
                        ' Apostrophes are doubled to keep the literal valid, so a name O'Neil
                        ' becomes 'O''Neil'.
                        .CommandText = "select * from tblSprPeople where fldDol='" + lsv1.SelectedItems(0).SubItems(0).Text.Replace("'", "''") + "' "
                        If .Connection.State = ConnectionState.Closed Then
                            .Connection.Open()
                        End If
                        If .ExecuteScalar <> "" Then
                            MsgBox(sz, MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If

                    End With
                End If

                ' setMagazineDele runs before the delete statement, while the row still exists. If
                ' the delete then fails, it has already been called.
                setMagazineDele(CurT, Nothing, lsv1.SelectedItems(0).Tag)
                'Удаление строки
                With cm
                    .CommandText = "delete from " + CurT + " where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                    If .Connection.State = ConnectionState.Closed Then
                        .Connection.Open()
                    End If
                    .ExecuteNonQuery()
                End With
                Finally
                    ' cm stays Nothing when TypeOfVersion is neither "0" nor "1", so nothing is
                    ' closed then.
                    If cm IsNot Nothing Then
                        cm.Connection.Close()
                        cm.Dispose()
                    End If
                End Try

                ' The selection stays at the same position after removal. With five items,
                ' deleting index 4 selects the new last item, index 3; deleting index 1 selects
                ' the item that moved into index 1.
                iind = lsv1.SelectedItems(0).Index
                lsv1.SelectedItems(0).Remove()
                If iind <= lsv1.Items.Count - 1 Then
                    lsv1.Items(iind).Selected = True
                Else
                    If lsv1.Items.Count > 0 Then
                        lsv1.Items(lsv1.Items.Count - 1).Selected = True
                    End If
                End If
                ' Once the list is empty, the edit and info fields are blanked so no stale values
                ' remain.
                If lsv1.Items.Count = 0 Then
                    txtName.Text = EmptyString
                    txtNote.Text = EmptyString
                    TextBox1.Text = EmptyString
                    TextBox2.Text = EmptyString
                    tUser.Text = ""
                    tOperator.Text = ""
                    tChange.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the edit fields into the selected row. The row is re-read by key first, so a row
    ''' deleted elsewhere is detected instead of being silently re-created.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim iind As Integer
        Dim snamespr As String
        If lsv1.SelectedItems.Count > 0 Then
            ' Nothing is written unless the user confirms with OK.
            If MsgBox("Вы хотите сохранить изменения данных?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Внимание ...") = MsgBoxResult.Ok Then
                Try
                    ds.Clear()
                Catch ex As Exception
                End Try

                If TypeOfVersion = "0" Then
                    da.SelectCommand.CommandText = _
                    "select * from " + CurT + " where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                    da.Fill(ds)
                End If
                If TypeOfVersion = "1" Then
                    daSQL.SelectCommand.CommandText = _
                    "select * from " + CurT + " where " + KodT + "='" + lsv1.SelectedItems(0).Tag + "' "
                    daSQL.Fill(ds, CurT)
                End If

                ' A missing row goes to the Else branch, which warns the user and removes the
                ' item.
                If ds.Tables(0).Rows.Count > 0 Then
                    dr = ds.Tables(0).Rows(0)

                    ' The old name is captured before it is overwritten. The post rename further
                    ' down needs it to find the people still holding that name.
                    snamespr = dr(NameT)
                    dr(NameT) = txtName.Text
                    dr("fldNote") = txtNote.Text
                    If CurT = "tblSprDepot" Then
                        dr("fldAdr") = TextBox1.Text
                        dr("fldFio") = TextBox2.Text
                    End If
                    If CurT = "tblSprProgramms" Then
                        dr("fldCorp") = TextBox1.Text
                        dr("fldKey") = TextBox2.Text
                    End If
                    If CurT = "tblDomain" Then
                        dr("fldAdmName") = TextBox1.Text
                        dr("fldContr") = TextBox2.Text
                    End If
                    If CurT = "tblSprCorp" Then
                        dr("fldWww") = TextBox1.Text
                    End If

                    If CurT = "tblSprState" Then
                        dr("fldColor") = CheckColor.Checked
                        If CheckColor.Checked = True Then
                            dr("fldR") = Label3.BackColor.R
                            dr("fldG") = Label3.BackColor.G
                            dr("fldB") = Label3.BackColor.B
                        Else
                            ' An unchecked colour is stored as 0, 0, 0 with fldColor off.
                            dr("fldR") = 0
                            dr("fldG") = 0
                            dr("fldB") = 0
                        End If
                    End If

                    If TypeOfVersion = "0" Then
                        update_table(ds, da, CurT, KodT, dr, False, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(ds, daSQL, CurT, KodT, dr, 1)
                    End If

                    ' The list item is refreshed from the text boxes and from the user, operator
                    ' and date fields read back from the saved row.
                    With lsv1.SelectedItems(0)
                        .SubItems(0).Text = txtName.Text
                        .SubItems(1).Text = txtNote.Text
                        .SubItems(2).Text = CStr(dr("fldChange"))
                        .SubItems(3).Text = CStr(dr("fldUser"))
                        .SubItems(4).Text = CStr(dr("fldOperator"))

                        tUser.Text = CStr(dr("fldUser"))
                        tOperator.Text = CStr(dr("fldOperator"))
                        tChange.Text = CStr(dr("fldChange"))

                        If CurT = "tblSprState" Then
                            If dr("fldColor") = True Then
                                .BackColor = Color.FromArgb(dr("fldR"), dr("fldG"), dr("fldB"))
                            Else
                                ' Unchecking restores the default background, taken from the
                                ' BackColor of a new TreeNode.
                                .BackColor = New System.Windows.Forms.TreeNode("xxx").BackColor
                            End If
                        End If
                        If CurT = "tblSprPost" Then
                            ' A post rename is carried into tblSprPeople. Renaming "Engineer" to "
                            ' Lead Engineer " runs: update tblSprPeople set fldDol='Lead Engineer'
                            ' where fldDol='Engineer'. The new name is trimmed here, and quotes
                            ' are doubled in both names.
                            tblCommand("update tblSprPeople set fldDol='" + txtName.Text.Trim.Replace("'", "''") + "' where fldDol='" + snamespr.Replace("'", "''") + "' ")
                        End If
                    End With

                Else
                    ' The row was not found, so the item is removed and the selection moves
                    ' exactly as after a delete.
                    MsgBox("Запись не найдена, возможно, она была удалена другим сотрудником по сети.", MsgBoxStyle.Information, "Внимание...")
                    iind = lsv1.SelectedItems(0).Index
                    lsv1.SelectedItems(0).Remove()
                    If iind <= lsv1.Items.Count - 1 Then
                        lsv1.Items(iind).Selected = True
                    Else
                        If lsv1.Items.Count > 0 Then
                            lsv1.Items(lsv1.Items.Count - 1).Selected = True
                        End If
                    End If
                End If

            End If
        End If

    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' Assigning a new ListViewItemSorter sorts the items at once by the clicked column;
        ' Mset_header receives the same column and list.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, ListView))
    End Sub

    ''' <summary>
    ''' Reloads the whole table into ds, using the same visibility rule as init_comp. It drops
    ''' depots linked to the group and hands the result to Export_At_Excel. ds keeps these rows
    ''' until the next handler clears it.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ds.Clear()
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.WaitCursor
        ' Repeats the fldUser restriction from init_comp, so the export never contains rows the
        ' list would not show.
        Dim strWhereGlAccess As String = ""
        If NameGr <> Str_Name_Adm And PEnableShow = False Then
            strWhereGlAccess = " where fldUser='" & UsName & "' "
        End If
        If TypeOfVersion = "0" Then
            da.SelectCommand.CommandText = "select * from " + CurT + strWhereGlAccess + " order by " + NameT + " "
            da.Fill(ds)
        End If
        If TypeOfVersion = "1" Then
            daSQL.SelectCommand.CommandText = "select * from " + CurT + strWhereGlAccess + " order by " + NameT + " "
            daSQL.Fill(ds, CurT)
        End If
        If (CurT = "tblSprDepot") AndAlso (NameGr <> Str_Name_Adm) Then
            ' Select() returns a separate array of rows, so rows can be removed from the table
            ' while the loop walks that array.
            For Each drExp As DataRow In ds.Tables(0).Select()
                If dsGr.Tables("tblGrDepot").Select("fldKodDepot = '" + drExp("fldKodDepot") + "'").Length > 0 Then
                    ds.Tables(0).Rows.Remove(drExp)
                End If
            Next
        End If

        ' The per-table values sxlt and sxlt1 and the numeric arguments are passed unchanged.
        Export_At_Excel(sxlt, sxlt1, ds, 0, 10, 7, True, False)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub llb_www_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llb_www.LinkClicked
        ' Only http and https addresses are opened. A rejected address and any failure in
        ' shell_open end in the same message.
        llb_www.LinkVisited = True
        ' Navigate to a URL.

        Try
            Dim target As Uri = Nothing
            If Not TryGetWebUri(Trim(llb_www.Text), target) Then
                ' Throwing sends a rejected address to the same Catch block that handles errors
                ' from shell_open.
                Throw New UriFormatException()
            End If
            shell_open(target.AbsoluteUri)
        Catch ex As Exception
            Dim sMessage As String
            Dim sCaption As String
            sCaption = "Ошибка ..."
            sMessage = "Адрес введен не верно."
            MsgBox(sMessage, MsgBoxStyle.Exclamation, sCaption)
        End Try
    End Sub

    Private Function TryGetWebUri(ByVal text As String, ByRef target As Uri) As Boolean
        If text = "" Then Return False
        ' First attempt: the text as typed must parse as absolute with an http or https scheme, so
        ' other schemes such as ftp fail here.
        If Uri.TryCreate(text, UriKind.Absolute, target) AndAlso _
            (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
            Return True
        End If
        ' Second attempt: text without a scheme, such as a bare host name with a path, is retried
        ' with the http prefix and must yield a non-empty host.
        If Uri.TryCreate("http://" & text, UriKind.Absolute, target) AndAlso _
            target.Scheme = Uri.UriSchemeHttp AndAlso target.Host <> "" Then
            Return True
        End If
        target = Nothing
        Return False
    End Function

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The link label mirrors TextBox1 for every table, but the label is visible only for
        ' manufacturers.
        llb_www.Text = TextBox1.Text
    End Sub

    ''' <summary>
    ''' Device list for the selected depot. The shared filter values are set (the depot from the
    ''' Tag, the rest to "xxx", strWhere empty) before frmShowDevice is created and shown modally.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If lsv1.SelectedItems.Count > 0 Then
            If lsv1.SelectedItems(0).Tag <> "xxx" Then
                strKodPeople = "xxx"
                strKodDepot = lsv1.SelectedItems(0).Tag
                strKodPlace = "xxx"
                strKodFirm = "xxx"
                strKodShop = "xxx"
                strKodSite = "xxx"
                strWhere = ""
                Dim frm As New frmShowDevice
                frm.ShowDialog(Me)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Goods for the selected depot: frmShowOutlayDepot opens only when tblCommand1 returns a
    ''' non-empty result for movement rows of that depot, and a message is shown otherwise.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsv1.SelectedItems.Count > 0 Then
            If lsv1.SelectedItems(0).Tag <> "xxx" Then
                strKodPeople = "xxx"
                strKodDepot = lsv1.SelectedItems(0).Tag
                strKodPlace = "xxx"
                strKodDevice = "xxx"
                'Проверка на наличие товаров на этом складе
                Dim frm As frmShowOutlayDepot
                If tblCommand1("SELECT * FROM tblMotionOutlay where fldKodPlace='" + strKodPlace + "' and fldKodPeople='" + strKodPeople + "' " & _
           " and fldKodDepot='" + strKodDepot + "' ") <> "" Then
                    frm = New frmShowOutlayDepot
                    frm.ShowDialog(Me)
                Else
                    MsgBox("На этом складе нет товаров.", MsgBoxStyle.Information, "Внимание ...")
                End If
                ' Runs after the modal dialog returns or after the message, so strKodDepot does
                ' not keep this depot once the menu action ends.
                strKodDepot = "xxx"
            End If
        End If

    End Sub

    Private Sub lsv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsv1.DoubleClick
        ' Pick mode only: the selected key is left in PSprKod and the form closes. Outside pick
        ' mode a double-click does nothing.
        If PEnableSprSele Then
            If lsv1.SelectedItems.Count > 0 Then
                PSprKod = lsv1.SelectedItems(0).Tag
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        show_html(instr_fileSpr)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' After the search, the row left in SprIt (if any) is selected. In pick mode the form then
        ' closes with that row's key in PSprKod.
        seekName(CurT, NameT, KodT, TextBoxName, CheckBox1.Checked, lsv1)
        If Not SprIt Is Nothing Then
            SprIt.Selected = True
            lsv1.Select()
            If PEnableSprSele Then
                If lsv1.SelectedItems.Count > 0 Then
                    PSprKod = lsv1.SelectedItems(0).Tag
                    Me.Close()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Copies its arguments into the shared Spr values, then searches column n of table t for the
    ''' text with LIKE. It opens frmSeekSpr when any row matches; dsSpr is local and not handed to
    ''' the dialog.
    ''' </summary>
    Private Sub seekName(ByVal t As String, _
                    ByVal n As String, _
                    ByVal k As String, _
                    ByVal txtN As TextBox, _
                    ByVal cc As Boolean, _
                    ByRef lsv As ListView)

        Dim dsSpr As New DataSet


        SprT = t
        SprN = n
        SprTxtN = txtN.Text
        SprC = cc
        SprLsv = lsv
        SprK = k

        ' SprIt is reset so an item from an earlier search is not selected again. Nothing in
        ' seekName assigns it afterwards.
        SprIt = Nothing

        ' Text that is empty or only spaces is refused with a prompt, and focus returns to the
        ' search box.
        If txtN.Text.Trim() <> "" Then

            If TypeOfVersion = "0" Then
                Dim cSpr As OleDb.OleDbConnection
                Dim daSpr As OleDb.OleDbDataAdapter
                Dim cbSpr As OleDb.OleDbCommandBuilder
                cSpr = New OleDb.OleDbConnection(S_Con)
                ' OleDb binds parameters by position to the ? mark, so the name given in
                ' AddWithValue is ignored there.
                daSpr = New OleDb.OleDbDataAdapter("select * from " + SprT + " where " + SprN + " LIKE ? order by " + SprN, cSpr)
                ' When cc is True the match is a prefix ("text%"); otherwise the text may appear
                ' anywhere ("%text%"). The text is trimmed first, so " lan " with cc False gives
                ' the pattern "%lan%".
                daSpr.SelectCommand.Parameters.AddWithValue("@txt", IIf(SprC, "", "%") & SprTxtN.Trim() & "%")
                cbSpr = New OleDb.OleDbCommandBuilder(daSpr)
                daSpr.Fill(dsSpr, "tblSpr")
            End If
            If TypeOfVersion = "1" Then
                Dim cSQLSpr As SqlClient.SqlConnection
                Dim daSQLSpr As SqlClient.SqlDataAdapter
                Dim cbSQLSpr As SqlClient.SqlCommandBuilder
                cSQLSpr = New SqlClient.SqlConnection(S_Con1)
                ' SqlClient binds the same pattern by the name @txt.
                daSQLSpr = New SqlClient.SqlDataAdapter("select * from " + SprT + " where " + SprN + " LIKE @txt order by " + SprN, cSQLSpr)
                daSQLSpr.SelectCommand.Parameters.AddWithValue("@txt", IIf(SprC, "", "%") & SprTxtN.Trim() & "%")
                cbSQLSpr = New SqlClient.SqlCommandBuilder(daSQLSpr)
                daSQLSpr.Fill(dsSpr, "tblSpr")
            End If

            ' The dialog opens only when at least one row matched; otherwise the user is told
            ' nothing was found.
            If dsSpr.Tables("tblSpr").Rows.Count > 0 Then
                Dim frm As New frmSeekSpr
                frm.ShowDialog(Me)
            Else
                MsgBox("По Вашему запросу ничего не найдено.", MsgBoxStyle.Exclamation, "Внимание ...")
            End If

        Else
            MsgBox("Введите текст для поиска.", MsgBoxStyle.Information, "Внимание ...")
            txtN.Select()
        End If

    End Sub

    Private Sub frmSpr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is filled by the time Load runs. Index 0 is already visible, so the list
        ' scrolls only for a later row.
        If kItemShow > 0 Then
            lsv1.EnsureVisible(kItemShow)
        End If

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        ' The picker starts from the current swatch colour, and Cancel keeps it. The colour
        ' reaches the database only when the row is added or saved.
        Dim cDlg As New ColorDialog
        cDlg.Color = Label3.BackColor
        If cDlg.ShowDialog() = DialogResult.OK Then
            Label3.BackColor = cDlg.Color
        End If
    End Sub
End Class

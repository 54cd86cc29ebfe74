Partial Public Class frmSprPeopleNew
    Inherits Computers_Keeper.parent


#Region " Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSprPeopleNew))


        Me.pctDocuments.Size = New System.Drawing.Size(24, 24)
        Me.pctDocuments.TabIndex = 338
        Me.pctDocuments.TabStop = False
        Me.pctDocuments.Visible = False

        Me.Label114.Location = New System.Drawing.Point(24, 88)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(96, 16)
        Me.Label114.TabIndex = 333
        Me.Label114.Text = "Документы"

        Me.lsvDocuments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lsvDocuments.FullRowSelect = True
        Me.lsvDocuments.GridLines = True
        Me.lsvDocuments.HideSelection = False
        Me.lsvDocuments.Location = New System.Drawing.Point(8, 104)
        Me.lsvDocuments.MultiSelect = False
        Me.lsvDocuments.Name = "lsvDocuments"
        Me.lsvDocuments.Size = New System.Drawing.Size(395, 72)
        Me.lsvDocuments.TabIndex = 116

        Me.TextBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.Location = New System.Drawing.Point(8, 280)
        Me.TextBox5.MaxLength = 250
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5.Size = New System.Drawing.Size(427, 48)
        Me.TextBox5.TabIndex = 138
        Me.TextBox5.Text = ""

        Me.Label113.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label113.Location = New System.Drawing.Point(24, 264)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(96, 16)
        Me.Label113.TabIndex = 325
        Me.Label113.Text = "Дополнительно"

        Me.Label88.Location = New System.Drawing.Point(200, 48)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(120, 16)
        Me.Label88.TabIndex = 308
        Me.Label88.Text = "Семейное положение"

        Me.Label87.Location = New System.Drawing.Point(200, 8)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(80, 16)
        Me.Label87.TabIndex = 307
        Me.Label87.Text = "Гражданство"

        Me.Label112.Location = New System.Drawing.Point(24, 48)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(104, 16)
        Me.Label112.TabIndex = 204
        Me.Label112.Text = "Образование"

        Me.cmbEducation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEducation.Location = New System.Drawing.Point(16, 64)
        Me.cmbEducation.MaxDropDownItems = 15
        Me.cmbEducation.Name = "cmbEducation"
        Me.cmbEducation.Size = New System.Drawing.Size(144, 21)
        Me.cmbEducation.TabIndex = 108

        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.Location = New System.Drawing.Point(304, 184)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 16)
        Me.Label27.TabIndex = 200
        Me.Label27.Text = "Дата выдачи"

        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.Location = New System.Drawing.Point(240, 184)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 16)
        Me.Label29.TabIndex = 197
        Me.Label29.Text = "№"

        Me.txtNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNP.Location = New System.Drawing.Point(224, 200)
        Me.txtNP.MaxLength = 15
        Me.txtNP.Name = "txtNP"
        Me.txtNP.Size = New System.Drawing.Size(72, 20)
        Me.txtNP.TabIndex = 130
        Me.txtNP.Text = ""

        Me.txtSerP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSerP.Location = New System.Drawing.Point(176, 200)
        Me.txtSerP.MaxLength = 10
        Me.txtSerP.Name = "txtSerP"
        Me.txtSerP.Size = New System.Drawing.Size(40, 20)
        Me.txtSerP.TabIndex = 128
        Me.txtSerP.Text = ""

        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.Location = New System.Drawing.Point(184, 184)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(48, 16)
        Me.Label28.TabIndex = 196
        Me.Label28.Text = "Серия"

        Me.txtNv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNv.Location = New System.Drawing.Point(8, 240)
        Me.txtNv.MaxLength = 50
        Me.txtNv.Name = "txtNv"
        Me.txtNv.Size = New System.Drawing.Size(371, 20)
        Me.txtNv.TabIndex = 136
        Me.txtNv.Text = ""

        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.Location = New System.Drawing.Point(24, 224)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 16)
        Me.Label30.TabIndex = 194
        Me.Label30.Text = "Кем выдан"

        Me.Label84.Location = New System.Drawing.Point(24, 8)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(104, 16)
        Me.Label84.TabIndex = 193
        Me.Label84.Text = "Национальность"

        Me.cmbNation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNation.Location = New System.Drawing.Point(16, 24)
        Me.cmbNation.MaxDropDownItems = 15
        Me.cmbNation.Name = "cmbNation"
        Me.cmbNation.Size = New System.Drawing.Size(144, 21)
        Me.cmbNation.TabIndex = 100

        Me.TabPage13.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtD2T, Me.txtD1T, Me.txtD2H, Me.txtD1H, Me.cmbTypeTraining, Me.Button84, Me.cmbTypeHoliday, Me.Button83, Me.pctTraining, Me.pctHoliday, Me.Label95, Me.txtNoteT, Me.Label106, Me.Label107, Me.Label108, Me.Button63, Me.Button64, Me.Button65, Me.Label109, Me.lsvTraining, Me.Label105, Me.txtNoteH, Me.Label94, Me.Label96, Me.Label97, Me.Button51, Me.Button52, Me.Button53, Me.Label98, Me.lsvHoliday})
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(443, 337)
        Me.TabPage13.TabIndex = 13
        Me.TabPage13.Text = "Доп-3"

        Me.txtD2T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtD2T.Checked = False
        Me.txtD2T.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD2T.Location = New System.Drawing.Point(339, 192)
        Me.txtD2T.Name = "txtD2T"
        Me.txtD2T.ShowCheckBox = True
        Me.txtD2T.Size = New System.Drawing.Size(96, 20)
        Me.txtD2T.TabIndex = 278

        Me.txtD1T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtD1T.Checked = False
        Me.txtD1T.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD1T.Location = New System.Drawing.Point(235, 192)
        Me.txtD1T.Name = "txtD1T"
        Me.txtD1T.ShowCheckBox = True
        Me.txtD1T.Size = New System.Drawing.Size(96, 20)
        Me.txtD1T.TabIndex = 274

        Me.txtD2H.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtD2H.Checked = False
        Me.txtD2H.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD2H.Location = New System.Drawing.Point(339, 24)
        Me.txtD2H.Name = "txtD2H"
        Me.txtD2H.ShowCheckBox = True
        Me.txtD2H.Size = New System.Drawing.Size(96, 20)
        Me.txtD2H.TabIndex = 260

        Me.txtD1H.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtD1H.Checked = False
        Me.txtD1H.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD1H.Location = New System.Drawing.Point(235, 24)
        Me.txtD1H.Name = "txtD1H"
        Me.txtD1H.ShowCheckBox = True
        Me.txtD1H.Size = New System.Drawing.Size(96, 20)
        Me.txtD1H.TabIndex = 255

        Me.cmbTypeTraining.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTypeTraining.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeTraining.Location = New System.Drawing.Point(251, 232)
        Me.cmbTypeTraining.MaxDropDownItems = 15
        Me.cmbTypeTraining.Name = "cmbTypeTraining"
        Me.cmbTypeTraining.Size = New System.Drawing.Size(160, 20)
        Me.cmbTypeTraining.TabIndex = 282

        Me.cmbTypeHoliday.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmbTypeHoliday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTypeHoliday.Location = New System.Drawing.Point(251, 64)
        Me.cmbTypeHoliday.MaxDropDownItems = 15
        Me.cmbTypeHoliday.Name = "cmbTypeHoliday"
        Me.cmbTypeHoliday.Size = New System.Drawing.Size(160, 20)
        Me.cmbTypeHoliday.TabIndex = 262

        Me.pctTraining.Image = CType(resources.GetObject("pctTraining.Image"), System.Drawing.Bitmap)
        Me.pctTraining.Location = New System.Drawing.Point(72, 224)
        Me.pctTraining.Name = "pctTraining"
        Me.pctTraining.Size = New System.Drawing.Size(24, 24)
        Me.pctTraining.TabIndex = 334
        Me.pctTraining.TabStop = False
        Me.pctTraining.Visible = False

        Me.pctHoliday.Image = CType(resources.GetObject("pctHoliday.Image"), System.Drawing.Bitmap)
        Me.pctHoliday.Location = New System.Drawing.Point(88, 72)
        Me.pctHoliday.Name = "pctHoliday"
        Me.pctHoliday.Size = New System.Drawing.Size(24, 24)
        Me.pctHoliday.TabIndex = 333
        Me.pctHoliday.TabStop = False
        Me.pctHoliday.Visible = False

        Me.Label95.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label95.Location = New System.Drawing.Point(339, 176)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(96, 16)
        Me.Label95.TabIndex = 173
        Me.Label95.Text = "Дата окончания"

        Me.txtNoteT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteT.Location = New System.Drawing.Point(251, 272)
        Me.txtNoteT.MaxLength = 250
        Me.txtNoteT.Multiline = True
        Me.txtNoteT.Name = "txtNoteT"
        Me.txtNoteT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteT.Size = New System.Drawing.Size(184, 56)
        Me.txtNoteT.TabIndex = 284
        Me.txtNoteT.Text = ""

        Me.Label106.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label106.Location = New System.Drawing.Point(259, 256)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(96, 16)
        Me.Label106.TabIndex = 171
        Me.Label106.Text = "Дополнительно"

        Me.Label107.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label107.Location = New System.Drawing.Point(259, 176)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(80, 16)
        Me.Label107.TabIndex = 168
        Me.Label107.Text = "Дата начала"

        Me.Label108.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label108.Location = New System.Drawing.Point(259, 216)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(80, 16)
        Me.Label108.TabIndex = 166
        Me.Label108.Text = "Вид обучения"

        Me.Label109.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label109.Location = New System.Drawing.Point(16, 160)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(64, 16)
        Me.Label109.TabIndex = 162
        Me.Label109.Text = "Обучение"

        Me.lsvTraining.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lsvTraining.FullRowSelect = True
        Me.lsvTraining.GridLines = True
        Me.lsvTraining.HideSelection = False
        Me.lsvTraining.Location = New System.Drawing.Point(8, 176)
        Me.lsvTraining.MultiSelect = False
        Me.lsvTraining.Name = "lsvTraining"
        Me.lsvTraining.Size = New System.Drawing.Size(203, 152)
        Me.lsvTraining.TabIndex = 266

        Me.Label105.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label105.Location = New System.Drawing.Point(339, 8)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(96, 16)
        Me.Label105.TabIndex = 158
        Me.Label105.Text = "Дата окончания"

        Me.txtNoteH.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtNoteH.Location = New System.Drawing.Point(251, 104)
        Me.txtNoteH.MaxLength = 250
        Me.txtNoteH.Multiline = True
        Me.txtNoteH.Name = "txtNoteH"
        Me.txtNoteH.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteH.Size = New System.Drawing.Size(184, 56)
        Me.txtNoteH.TabIndex = 264
        Me.txtNoteH.Text = ""

        Me.Label94.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label94.Location = New System.Drawing.Point(259, 88)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(96, 16)
        Me.Label94.TabIndex = 156
        Me.Label94.Text = "Дополнительно"

        Me.Label96.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label96.Location = New System.Drawing.Point(259, 8)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(80, 16)
        Me.Label96.TabIndex = 151
        Me.Label96.Text = "Дата начала"

        Me.Label97.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label97.Location = New System.Drawing.Point(259, 48)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(80, 16)
        Me.Label97.TabIndex = 149
        Me.Label97.Text = "Вид отпуска"

        Me.Label98.Location = New System.Drawing.Point(16, 8)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(56, 16)
        Me.Label98.TabIndex = 145
        Me.Label98.Text = "Отпуска"

        Me.lsvHoliday.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvHoliday.FullRowSelect = True
        Me.lsvHoliday.GridLines = True
        Me.lsvHoliday.HideSelection = False
        Me.lsvHoliday.Location = New System.Drawing.Point(8, 24)
        Me.lsvHoliday.MultiSelect = False
        Me.lsvHoliday.Name = "lsvHoliday"
        Me.lsvHoliday.Size = New System.Drawing.Size(203, 136)
        Me.lsvHoliday.TabIndex = 250

        Me.TabPage14.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtD2W, Me.txtD1W, Me.cmbPost, Me.Button85, Me.pctWorkBook, Me.Label110, Me.txtNoteW, Me.Label99, Me.txtCompany, Me.Label100, Me.Label101, Me.Label102, Me.Button55, Me.Button56, Me.Button57, Me.Label103, Me.lsvWorkBook})
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(443, 337)
        Me.TabPage14.TabIndex = 14
        Me.TabPage14.Text = "Доп-4"

        Me.txtD2W.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtD2W.Checked = False
        Me.txtD2W.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD2W.Location = New System.Drawing.Point(128, 152)
        Me.txtD2W.Name = "txtD2W"
        Me.txtD2W.ShowCheckBox = True
        Me.txtD2W.Size = New System.Drawing.Size(104, 20)
        Me.txtD2W.TabIndex = 206

        Me.txtD1W.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtD1W.Checked = False
        Me.txtD1W.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtD1W.Location = New System.Drawing.Point(8, 152)
        Me.txtD1W.Name = "txtD1W"
        Me.txtD1W.ShowCheckBox = True
        Me.txtD1W.Size = New System.Drawing.Size(104, 20)
        Me.txtD1W.TabIndex = 202

        Me.cmbPost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPost.Location = New System.Drawing.Point(8, 232)
        Me.cmbPost.MaxDropDownItems = 40
        Me.cmbPost.Name = "cmbPost"
        Me.cmbPost.Size = New System.Drawing.Size(371, 20)
        Me.cmbPost.TabIndex = 217

        Me.pctWorkBook.Image = CType(resources.GetObject("pctWorkBook.Image"), System.Drawing.Bitmap)
        Me.pctWorkBook.Location = New System.Drawing.Point(192, 80)
        Me.pctWorkBook.Name = "pctWorkBook"
        Me.pctWorkBook.Size = New System.Drawing.Size(24, 24)
        Me.pctWorkBook.TabIndex = 335
        Me.pctWorkBook.TabStop = False
        Me.pctWorkBook.Visible = False

        Me.Label110.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label110.Location = New System.Drawing.Point(128, 136)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(104, 16)
        Me.Label110.TabIndex = 158
        Me.Label110.Text = "Дата увольнения"

        Me.txtNoteW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNoteW.Location = New System.Drawing.Point(8, 272)
        Me.txtNoteW.MaxLength = 250
        Me.txtNoteW.Multiline = True
        Me.txtNoteW.Name = "txtNoteW"
        Me.txtNoteW.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNoteW.Size = New System.Drawing.Size(427, 56)
        Me.txtNoteW.TabIndex = 220
        Me.txtNoteW.Text = ""

        Me.Label99.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label99.Location = New System.Drawing.Point(16, 256)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(96, 16)
        Me.Label99.TabIndex = 156
        Me.Label99.Text = "Дополнительно"

        Me.txtCompany.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompany.Location = New System.Drawing.Point(8, 192)
        Me.txtCompany.MaxLength = 100
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(395, 20)
        Me.txtCompany.TabIndex = 216
        Me.txtCompany.Text = ""

        Me.Label100.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label100.Location = New System.Drawing.Point(16, 176)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(88, 16)
        Me.Label100.TabIndex = 154
        Me.Label100.Text = "Организация"

        Me.Label101.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label101.Location = New System.Drawing.Point(16, 136)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(88, 16)
        Me.Label101.TabIndex = 151
        Me.Label101.Text = "Дата приёма"

        Me.Label102.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label102.Location = New System.Drawing.Point(16, 216)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(104, 16)
        Me.Label102.TabIndex = 149
        Me.Label102.Text = "Должность"

        Me.Label103.Location = New System.Drawing.Point(16, 8)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(136, 16)
        Me.Label103.TabIndex = 145
        Me.Label103.Text = "Трудовая деятельность"

        Me.lsvWorkBook.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsvWorkBook.FullRowSelect = True
        Me.lsvWorkBook.GridLines = True
        Me.lsvWorkBook.HideSelection = False
        Me.lsvWorkBook.Location = New System.Drawing.Point(8, 24)
        Me.lsvWorkBook.MultiSelect = False
        Me.lsvWorkBook.Name = "lsvWorkBook"
        Me.lsvWorkBook.Size = New System.Drawing.Size(427, 104)
        Me.lsvWorkBook.TabIndex = 200

        Me.TabPage11.Controls.AddRange(New System.Windows.Forms.Control() {Me.pct1dev, Me.trv1dev, Me.Splitter1, Me.lsv1dev, Me.GroupBox4})
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(443, 337)
        Me.TabPage11.TabIndex = 11
        Me.TabPage11.Text = "Устр-ва"

        Me.pct1dev.Image = CType(resources.GetObject("pct1dev.Image"), System.Drawing.Bitmap)
        Me.pct1dev.Location = New System.Drawing.Point(248, 296)
        Me.pct1dev.Name = "pct1dev"
        Me.pct1dev.Size = New System.Drawing.Size(24, 24)
        Me.pct1dev.TabIndex = 5
        Me.pct1dev.TabStop = False
        Me.pct1dev.Visible = False

        Me.trv1dev.CheckBoxes = True
        Me.trv1dev.ContextMenu = Me.ContextMenu2
        Me.trv1dev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1dev.FullRowSelect = True
        Me.trv1dev.HideSelection = False
        Me.trv1dev.HotTracking = True
        Me.trv1dev.ImageIndex = -1
        Me.trv1dev.Location = New System.Drawing.Point(0, 88)
        Me.trv1dev.Name = "trv1dev"
        Me.trv1dev.SelectedImageIndex = -1
        Me.trv1dev.Size = New System.Drawing.Size(443, 190)
        Me.trv1dev.TabIndex = 1

        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.item_move, Me.item_Details, Me.MenuItem14, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, Me.MenuItem15, Me.item_history, Me.itemHistoryMove, Me.MenuItem16, Me.Item_showOutlay, Me.MenuItem17, Me.MenuItem18, Me.MenuItem23})

        Me.item_move.Index = 0
        Me.item_move.Text = "Переместить в контейнер"

        Me.item_Details.Index = 1
        Me.item_Details.Text = "Подробно"

        Me.MenuItem14.Index = 2
        Me.MenuItem14.Text = "-"

        Me.MenuItem11.Index = 3
        Me.MenuItem11.Text = "Добавить устройство"

        Me.MenuItem12.Index = 4
        Me.MenuItem12.Text = "Клонировать"

        Me.MenuItem13.Index = 5
        Me.MenuItem13.Text = "-"

        Me.MenuItem15.Index = 6
        Me.MenuItem15.Text = "Плановое обслуживание"

        Me.item_history.Index = 7
        Me.item_history.Text = "История обслуживания"

        Me.itemHistoryMove.Index = 8
        Me.itemHistoryMove.Text = "История перемещений"

        Me.MenuItem16.Index = 9
        Me.MenuItem16.Text = "-"

        Me.Item_showOutlay.Index = 10
        Me.Item_showOutlay.Text = "Показать товары"

        Me.MenuItem17.Index = 11
        Me.MenuItem17.Text = "Данные по устройству"

        Me.MenuItem18.Index = 12
        Me.MenuItem18.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem19, Me.MenuItem20, Me.MenuItem21, Me.MenuItem22})
        Me.MenuItem18.Text = "Акты"

        Me.MenuItem19.Index = 0
        Me.MenuItem19.Text = "Акт ввода ОС-1"

        Me.MenuItem20.Index = 1
        Me.MenuItem20.Text = "ОС-1 от 21.01.2003"

        Me.MenuItem21.Index = 2
        Me.MenuItem21.Text = "Приходный ордер"

        Me.MenuItem22.Index = 3
        Me.MenuItem22.Text = "Требование"

        Me.MenuItem23.Index = 13
        Me.MenuItem23.Text = "Экспорт в Excel"

        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 278)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(443, 3)
        Me.Splitter1.TabIndex = 3
        Me.Splitter1.TabStop = False

        Me.lsv1dev.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lsv1dev.FullRowSelect = True
        Me.lsv1dev.GridLines = True
        Me.lsv1dev.HideSelection = False
        Me.lsv1dev.Location = New System.Drawing.Point(0, 281)
        Me.lsv1dev.Name = "lsv1dev"
        Me.lsv1dev.Size = New System.Drawing.Size(443, 56)
        Me.lsv1dev.TabIndex = 2

        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox7, Me.Button71, Me.Button72, Me.Button44, Me.Button36, Me.Button37, Me.Button38, Me.Button39, Me.Button40, Me.Button41, Me.Button42, Me.Button43})
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(443, 88)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False

        Me.GroupBox7.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox4, Me.Button11, Me.TextBox6})
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(437, 32)
        Me.GroupBox7.TabIndex = 22
        Me.GroupBox7.TabStop = False

        Me.CheckBox4.Location = New System.Drawing.Point(240, 10)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(184, 16)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "Совпадение первых символов"

        Me.TextBox6.Location = New System.Drawing.Point(8, 8)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(200, 20)
        Me.TextBox6.TabIndex = 0
        Me.TextBox6.Text = ""

        Me.TabPage7.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtRegDate, Me.txtCount, Me.Label48, Me.txtKs, Me.Label49, Me.txtBik, Me.Label50, Me.txtRs, Me.Label51, Me.txtBank, Me.Label52, Me.txtKPP, Me.Label53, Me.txtOKNX, Me.Label54, Me.txtOKpo, Me.Label55, Me.txtInn, Me.Label56, Me.Label57, Me.txtBux, Me.Label58})
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(443, 337)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Дополнительно"

        Me.txtRegDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtRegDate.Location = New System.Drawing.Point(120, 48)
        Me.txtRegDate.Name = "txtRegDate"
        Me.txtRegDate.Size = New System.Drawing.Size(88, 20)
        Me.txtRegDate.TabIndex = 64

        Me.txtCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCount.Location = New System.Drawing.Point(344, 48)
        Me.txtCount.MaxLength = 10
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Size = New System.Drawing.Size(83, 20)
        Me.txtCount.TabIndex = 66
        Me.txtCount.Text = ""

        Me.Label48.Location = New System.Drawing.Point(232, 50)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(112, 16)
        Me.Label48.TabIndex = 82
        Me.Label48.Text = "Число сотрудников"

        Me.txtKs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKs.Location = New System.Drawing.Point(120, 304)
        Me.txtKs.MaxLength = 20
        Me.txtKs.Name = "txtKs"
        Me.txtKs.Size = New System.Drawing.Size(203, 20)
        Me.txtKs.TabIndex = 81
        Me.txtKs.Text = ""

        Me.Label49.Location = New System.Drawing.Point(48, 306)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(64, 16)
        Me.Label49.TabIndex = 80
        Me.Label49.Text = "Корр. счёт"

        Me.txtBik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBik.Location = New System.Drawing.Point(120, 272)
        Me.txtBik.MaxLength = 10
        Me.txtBik.Name = "txtBik"
        Me.txtBik.Size = New System.Drawing.Size(139, 20)
        Me.txtBik.TabIndex = 79
        Me.txtBik.Text = ""

        Me.Label50.Location = New System.Drawing.Point(80, 274)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(32, 16)
        Me.Label50.TabIndex = 78
        Me.Label50.Text = "БИК"

        Me.txtRs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRs.Location = New System.Drawing.Point(120, 240)
        Me.txtRs.MaxLength = 20
        Me.txtRs.Name = "txtRs"
        Me.txtRs.Size = New System.Drawing.Size(203, 20)
        Me.txtRs.TabIndex = 77
        Me.txtRs.Text = ""

        Me.Label51.Location = New System.Drawing.Point(48, 242)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(64, 16)
        Me.Label51.TabIndex = 76
        Me.Label51.Text = "Расч. счёт"

        Me.txtBank.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBank.Location = New System.Drawing.Point(120, 208)
        Me.txtBank.MaxLength = 200
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(307, 20)
        Me.txtBank.TabIndex = 75
        Me.txtBank.Text = ""

        Me.Label52.Location = New System.Drawing.Point(80, 210)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(32, 16)
        Me.Label52.TabIndex = 74
        Me.Label52.Text = "Банк"

        Me.txtKPP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKPP.Location = New System.Drawing.Point(120, 176)
        Me.txtKPP.MaxLength = 20
        Me.txtKPP.Name = "txtKPP"
        Me.txtKPP.Size = New System.Drawing.Size(203, 20)
        Me.txtKPP.TabIndex = 73
        Me.txtKPP.Text = ""

        Me.Label53.Location = New System.Drawing.Point(80, 178)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(32, 16)
        Me.Label53.TabIndex = 72
        Me.Label53.Text = "КПП"

        Me.txtOKNX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOKNX.Location = New System.Drawing.Point(120, 144)
        Me.txtOKNX.MaxLength = 10
        Me.txtOKNX.Name = "txtOKNX"
        Me.txtOKNX.Size = New System.Drawing.Size(139, 20)
        Me.txtOKNX.TabIndex = 71
        Me.txtOKNX.Text = ""

        Me.Label54.Location = New System.Drawing.Point(72, 146)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(40, 16)
        Me.Label54.TabIndex = 70
        Me.Label54.Text = "ОКНХ"

        Me.txtOKpo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOKpo.Location = New System.Drawing.Point(120, 112)
        Me.txtOKpo.MaxLength = 10
        Me.txtOKpo.Name = "txtOKpo"
        Me.txtOKpo.Size = New System.Drawing.Size(139, 20)
        Me.txtOKpo.TabIndex = 69
        Me.txtOKpo.Text = ""

        Me.Label55.Location = New System.Drawing.Point(72, 114)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 16)
        Me.Label55.TabIndex = 68
        Me.Label55.Text = "ОКПО"

        Me.txtInn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInn.Location = New System.Drawing.Point(120, 80)
        Me.txtInn.MaxLength = 20
        Me.txtInn.Name = "txtInn"
        Me.txtInn.Size = New System.Drawing.Size(203, 20)
        Me.txtInn.TabIndex = 67
        Me.txtInn.Text = ""

        Me.Label56.Location = New System.Drawing.Point(80, 82)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 16)
        Me.Label56.TabIndex = 66
        Me.Label56.Text = "ИНН"

        Me.Label57.Location = New System.Drawing.Point(8, 50)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(104, 16)
        Me.Label57.TabIndex = 63
        Me.Label57.Text = "Дата регистрации"

        Me.txtBux.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBux.Location = New System.Drawing.Point(120, 16)
        Me.txtBux.MaxLength = 50
        Me.txtBux.Name = "txtBux"
        Me.txtBux.Size = New System.Drawing.Size(307, 20)
        Me.txtBux.TabIndex = 62
        Me.txtBux.Text = ""

        Me.Label58.Location = New System.Drawing.Point(8, 18)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(112, 16)
        Me.Label58.TabIndex = 61
        Me.Label58.Text = "Главный бухгалтер"

        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button28, Me.Button19, Me.GroupBox1, Me.Button8, Me.txtNFile1, Me.Label4})
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(443, 337)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Рис-1"

        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.pNFile1})
        Me.GroupBox1.Location = New System.Drawing.Point(0, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 296)
        Me.GroupBox1.TabIndex = 140
        Me.GroupBox1.TabStop = False

        Me.pNFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pNFile1.Location = New System.Drawing.Point(8, 8)
        Me.pNFile1.Name = "pNFile1"
        Me.pNFile1.Size = New System.Drawing.Size(424, 280)
        Me.pNFile1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pNFile1.TabIndex = 0
        Me.pNFile1.TabStop = False

        Me.txtNFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFile1.Location = New System.Drawing.Point(112, 12)
        Me.txtNFile1.Name = "txtNFile1"
        Me.txtNFile1.ReadOnly = True
        Me.txtNFile1.Size = New System.Drawing.Size(251, 20)
        Me.txtNFile1.TabIndex = 134
        Me.txtNFile1.Text = ""

        Me.Label4.Location = New System.Drawing.Point(16, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Файл рисунка 1"

        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBox1, Me.Label13, Me.pct3, Me.pct2, Me.Label34, Me.txtUAdr, Me.Label37, Me.tXtBoss, Me.TxtFax, Me.Label35, Me.Label36, Me.txtPhone, Me.txtNote, Me.Label44, Me.Label45, Me.txtEmail, Me.Label46, Me.Label47, Me.txtAdr, Me.txtName, Me.pct1})
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(443, 337)
        Me.TabPage6.TabIndex = 7
        Me.TabPage6.Text = "Детальная информация"

        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(259, 112)
        Me.TextBox1.MaxLength = 32000
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(176, 144)
        Me.TextBox1.TabIndex = 30
        Me.TextBox1.Text = ""

        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Location = New System.Drawing.Point(307, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 16)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "Информация"

        Me.pct3.Image = CType(resources.GetObject("pct3.Image"), System.Drawing.Bitmap)
        Me.pct3.Location = New System.Drawing.Point(360, 160)
        Me.pct3.Name = "pct3"
        Me.pct3.Size = New System.Drawing.Size(16, 16)
        Me.pct3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pct3.TabIndex = 65
        Me.pct3.TabStop = False
        Me.pct3.Visible = False

        Me.pct2.Image = CType(resources.GetObject("pct2.Image"), System.Drawing.Bitmap)
        Me.pct2.Location = New System.Drawing.Point(360, 136)
        Me.pct2.Name = "pct2"
        Me.pct2.Size = New System.Drawing.Size(16, 16)
        Me.pct2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pct2.TabIndex = 64
        Me.pct2.TabStop = False
        Me.pct2.Visible = False

        Me.Label34.Location = New System.Drawing.Point(24, 48)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(96, 16)
        Me.Label34.TabIndex = 63
        Me.Label34.Text = "Почтовый адрес"

        Me.txtUAdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUAdr.Location = New System.Drawing.Point(120, 72)
        Me.txtUAdr.MaxLength = 80
        Me.txtUAdr.Name = "txtUAdr"
        Me.txtUAdr.Size = New System.Drawing.Size(315, 20)
        Me.txtUAdr.TabIndex = 15
        Me.txtUAdr.Text = ""

        Me.Label37.Location = New System.Drawing.Point(40, 192)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 16)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = "Руководитель"

        Me.tXtBoss.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tXtBoss.Location = New System.Drawing.Point(120, 192)
        Me.tXtBoss.MaxLength = 50
        Me.tXtBoss.Name = "tXtBoss"
        Me.tXtBoss.Size = New System.Drawing.Size(131, 20)
        Me.tXtBoss.TabIndex = 24
        Me.tXtBoss.Text = ""

        Me.TxtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFax.Location = New System.Drawing.Point(120, 136)
        Me.TxtFax.MaxLength = 20
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.Size = New System.Drawing.Size(131, 20)
        Me.TxtFax.TabIndex = 20
        Me.TxtFax.Text = ""

        Me.Label35.Location = New System.Drawing.Point(80, 136)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 16)
        Me.Label35.TabIndex = 59
        Me.Label35.Text = "Факс"

        Me.Label36.Location = New System.Drawing.Point(80, 160)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 16)
        Me.Label36.TabIndex = 54
        Me.Label36.Text = "E-Mail"

        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(120, 112)
        Me.txtPhone.MaxLength = 30
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(131, 20)
        Me.txtPhone.TabIndex = 17
        Me.txtPhone.Text = ""

        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(8, 264)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(427, 64)
        Me.txtNote.TabIndex = 28
        Me.txtNote.Text = ""

        Me.Label44.Location = New System.Drawing.Point(32, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(88, 16)
        Me.Label44.TabIndex = 49
        Me.Label44.Text = "Наименование"

        Me.Label45.Location = New System.Drawing.Point(8, 72)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(112, 16)
        Me.Label45.TabIndex = 50
        Me.Label45.Text = "Юридический адрес"

        Me.txtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.Location = New System.Drawing.Point(120, 160)
        Me.txtEmail.MaxLength = 40
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(131, 20)
        Me.txtEmail.TabIndex = 22
        Me.txtEmail.Text = ""

        Me.Label46.Location = New System.Drawing.Point(64, 112)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(56, 16)
        Me.Label46.TabIndex = 52
        Me.Label46.Text = "Телефон"

        Me.Label47.Location = New System.Drawing.Point(40, 248)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(72, 16)
        Me.Label47.TabIndex = 56
        Me.Label47.Text = "Примечание"

        Me.txtAdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAdr.Location = New System.Drawing.Point(120, 48)
        Me.txtAdr.MaxLength = 50
        Me.txtAdr.Name = "txtAdr"
        Me.txtAdr.Size = New System.Drawing.Size(315, 20)
        Me.txtAdr.TabIndex = 12
        Me.txtAdr.Text = ""

        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(120, 16)
        Me.txtName.MaxLength = 70
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(315, 20)
        Me.txtName.TabIndex = 11
        Me.txtName.Text = ""

        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Bitmap)
        Me.pct1.Location = New System.Drawing.Point(360, 112)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(16, 16)
        Me.pct1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pct1.TabIndex = 58
        Me.pct1.TabStop = False
        Me.pct1.Visible = False

        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button29, Me.Button18, Me.GroupBox3, Me.Button9, Me.txtNFile2, Me.Label6})
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(443, 337)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Рис-2"

        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.pNFile2})
        Me.GroupBox3.Location = New System.Drawing.Point(0, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(443, 296)
        Me.GroupBox3.TabIndex = 150
        Me.GroupBox3.TabStop = False

        Me.pNFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pNFile2.Location = New System.Drawing.Point(8, 8)
        Me.pNFile2.Name = "pNFile2"
        Me.pNFile2.Size = New System.Drawing.Size(424, 280)
        Me.pNFile2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pNFile2.TabIndex = 0
        Me.pNFile2.TabStop = False

        Me.txtNFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFile2.Location = New System.Drawing.Point(112, 12)
        Me.txtNFile2.Name = "txtNFile2"
    End Sub

#End Region

End Class

Option Strict Off
Option Explicit On 
Imports System.Resources
Imports System
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Drawing.Printing


Partial Public Class frmDevicePeople
    Inherits parent

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevicePeople))
        Dim DataColumnMapping92 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodProg", "fldKodProg")
        Dim DataColumnMapping93 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldDateSetup", "fldDateSetup")
        Dim DataColumnMapping94 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator")
        Dim DataColumnMapping95 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldNote", "fldNote")
        Dim DataColumnMapping96 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace")
        Dim DataColumnMapping97 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople")
        Dim DataColumnMapping98 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodProgramm", "fldKodProgramm")
        Dim DataTableMapping24 As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping("Table", "tblProgramms", New System.Data.Common.DataColumnMapping() {DataColumnMapping92, DataColumnMapping93, DataColumnMapping94, DataColumnMapping95, DataColumnMapping96, DataColumnMapping97, DataColumnMapping98})
        Dim OleDbParameter162 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodProg", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodProg", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter163 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateSetup", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter164 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateSetup", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter165 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter166 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter167 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter168 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter169 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodProgramm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodProgramm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter170 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodProgramm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodProgramm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter171 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter172 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter173 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter174 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter175 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodProg", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodProg")
        Dim OleDbParameter176 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup")
        Dim OleDbParameter177 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator")
        Dim OleDbParameter178 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")
        Dim OleDbParameter179 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")
        Dim OleDbParameter180 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")
        Dim OleDbParameter181 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodProgramm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodProgramm")
        Dim OleDbParameter182 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")
        Dim OleDbParameter183 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodProg", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodProg")
        Dim OleDbParameter184 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup")
        Dim OleDbParameter185 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator")
        Dim OleDbParameter186 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")
        Dim OleDbParameter187 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")
        Dim OleDbParameter188 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")
        Dim OleDbParameter189 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodProgramm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodProgramm")
        Dim OleDbParameter190 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodProg", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodProg", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter191 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateSetup", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter192 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateSetup", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter193 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter194 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter195 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter196 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter197 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodProgramm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodProgramm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter198 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodProgramm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodProgramm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter199 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter200 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter201 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter202 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Me.sdaProgramms.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {DataTableMapping24})
        Me.sdaProgramms.UpdateCommand = Me.OleDbUpdateCommand11
        '
        'OleDbDeleteCommand11
        '
        Me.OleDbDeleteCommand11.CommandText = resources.GetString("OleDbDeleteCommand11.CommandText")
        Me.OleDbDeleteCommand11.Connection = Me.odc
        Me.OleDbDeleteCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter162, OleDbParameter163, OleDbParameter164, OleDbParameter165, OleDbParameter166, OleDbParameter167, OleDbParameter168, OleDbParameter169, OleDbParameter170, OleDbParameter171, OleDbParameter172, OleDbParameter173, OleDbParameter174})
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = "INSERT INTO tblProgramms(fldKodProg, fldDateSetup, fldOperator, fldNote, fldKodPla" & _
        "ce, fldKodPeople, fldKodProgramm) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand11.Connection = Me.odc
        Me.OleDbInsertCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter175, OleDbParameter176, OleDbParameter177, OleDbParameter178, OleDbParameter179, OleDbParameter180, OleDbParameter181})
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT fldKodProg, fldDateSetup, fldOperator, fldNote, fldKodPlace, fldKodPeople," & _
        " fldKodProgramm FROM tblProgramms WHERE (fldKodPeople = ?)"
        Me.OleDbSelectCommand12.Connection = Me.odc
        Me.OleDbSelectCommand12.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter182})
        '
        'OleDbUpdateCommand11
        '
        Me.OleDbUpdateCommand11.CommandText = resources.GetString("OleDbUpdateCommand11.CommandText")
        Me.OleDbUpdateCommand11.Connection = Me.odc
        Me.OleDbUpdateCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter183, OleDbParameter184, OleDbParameter185, OleDbParameter186, OleDbParameter187, OleDbParameter188, OleDbParameter189, OleDbParameter190, OleDbParameter191, OleDbParameter192, OleDbParameter193, OleDbParameter194, OleDbParameter195, OleDbParameter196, OleDbParameter197, OleDbParameter198, OleDbParameter199, OleDbParameter200, OleDbParameter201, OleDbParameter202})
        '
        'Ds_ProgrammsPeople1
        '
        Me.Ds_ProgrammsPeople1.DataSetName = "ds_ProgrammsPeople"
        Me.Ds_ProgrammsPeople1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_ProgrammsPeople1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(308, 205)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(16, 16)
        Me.pct1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pct1.TabIndex = 10
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'pct2
        '
        Me.pct2.Image = CType(resources.GetObject("pct2.Image"), System.Drawing.Image)
        Me.pct2.Location = New System.Drawing.Point(348, 205)
        Me.pct2.Name = "pct2"
        Me.pct2.Size = New System.Drawing.Size(16, 16)
        Me.pct2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pct2.TabIndex = 11
        Me.pct2.TabStop = False
        Me.pct2.Visible = False
        '
        'pct3
        '
        Me.pct3.Image = CType(resources.GetObject("pct3.Image"), System.Drawing.Image)
        Me.pct3.Location = New System.Drawing.Point(388, 205)
        Me.pct3.Name = "pct3"
        Me.pct3.Size = New System.Drawing.Size(16, 16)
        Me.pct3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pct3.TabIndex = 12
        Me.pct3.TabStop = False
        Me.pct3.Visible = False
        '
        'pct4
        '
        Me.pct4.Image = CType(resources.GetObject("pct4.Image"), System.Drawing.Image)
        Me.pct4.Location = New System.Drawing.Point(436, 197)
        Me.pct4.Name = "pct4"
        Me.pct4.Size = New System.Drawing.Size(16, 16)
        Me.pct4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pct4.TabIndex = 13
        Me.pct4.TabStop = False
        Me.pct4.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.trv1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 419)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'frmDevicePeople
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.Add(Me.trv2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pct1)
        Me.Controls.Add(Me.pct2)
        Me.Controls.Add(Me.pct3)
        Me.Controls.Add(Me.pct4)
        Me.Name = "frmDevicePeople"
        Me.Text = "Данные по сотрудникам"
        CType(Me.Ds_DevicePeople1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_SelectDevicePeople1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_SelectDevicePeopleM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_DevicePeopleMotion1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_HistoryPeople1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_HistoryMovePeople1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_SeleDomainPeople1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Ds_ProgrammsPeople1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

Partial Public Class frmArrival
    Inherits Computers_Keeper.parent
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmArrival))
        Dim DataColumnMapping66 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice")
        Dim DataColumnMapping67 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace")
        Dim DataColumnMapping68 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople")
        Dim DataColumnMapping69 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodType", "fldKodType")
        Dim DataColumnMapping70 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodModel", "fldKodModel")
        Dim DataColumnMapping71 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodSupplier", "fldKodSupplier")
        Dim DataColumnMapping72 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldSerNom", "fldSerNom")
        Dim DataColumnMapping73 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldInvNom", "fldInvNom")
        Dim DataColumnMapping74 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldWayBillNom", "fldWayBillNom")
        Dim DataColumnMapping75 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldWayBillDate", "fldWayBillDate")
        Dim DataColumnMapping76 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldBillNom", "fldBillNom")
        Dim DataColumnMapping77 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldBillDate", "fldBillDate")
        Dim DataColumnMapping78 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldPayNom", "fldPayNom")
        Dim DataColumnMapping79 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldPayDate", "fldPayDate")
        Dim DataColumnMapping80 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldGarNom", "fldGarNom")
        Dim DataColumnMapping81 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldGarDate", "fldGarDate")
        Dim DataColumnMapping82 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldGarPeriod", "fldGarPeriod")
        Dim DataColumnMapping83 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldGarTo", "fldGarTo")
        Dim DataColumnMapping84 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldPrice", "fldPrice")
        Dim DataColumnMapping85 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodState", "fldKodState")
        Dim DataColumnMapping86 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodDriver", "fldKodDriver")
        Dim DataColumnMapping87 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldMakeDate", "fldMakeDate")
        Dim DataColumnMapping88 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldLiquidate", "fldLiquidate")
        Dim DataColumnMapping89 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodLiquidate", "fldKodLiquidate")
        Dim DataColumnMapping90 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldDatePlacing", "fldDatePlacing")
        Dim DataColumnMapping91 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldFioPlacing", "fldFioPlacing")
        Dim DataColumnMapping92 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodPlacing", "fldKodPlacing")
        Dim DataColumnMapping93 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldProf", "fldProf")
        Dim DataColumnMapping94 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldHistoryProf", "fldHistoryProf")
        Dim DataColumnMapping95 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldHistoryMove", "fldHistoryMove")
        Dim DataColumnMapping96 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodDevice1", "fldKodDevice1")
        Dim DataColumnMapping97 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot")
        Dim DataColumnMapping98 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator")
        Dim DataColumnMapping99 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldNote", "fldNote")
        Dim DataColumnMapping100 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldDatePost", "fldDatePost")
        Dim DataColumnMapping101 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKompl", "fldKompl")
        Dim DataColumnMapping102 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldRas", "fldRas")
        Dim DataColumnMapping103 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodDeviceOld", "fldKodDeviceOld")
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbInsertCommand16.CommandText = "INSERT INTO tblSprPeople(fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldFio" & _
            ", fldTn, fldAdr, fldNetName, fldPhone, fldKodDomain, fldOperator, fldNote, fldDo" & _
            "l, fldKodPlace) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand16.Connection = Me.odc
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, "fldTn"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNetName"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDol"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbSelectCommand17.CommandText = "SELECT fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldFio, fldTn, fldAdr, f" & _
            "ldNetName, fldPhone, fldKodDomain, fldOperator, fldNote, fldDol, fldKodPlace FRO" & _
            "M tblSprPeople WHERE (fldKodPeople = ?)"
        Me.OleDbSelectCommand17.Connection = Me.odc
        Me.OleDbSelectCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbUpdateCommand16.CommandText = "UPDATE tblSprPeople SET fldKodFirm = ?, fldKodShop = ?, fldKodSite = ?, fldKodPeo" & _
            "ple = ?, fldFio = ?, fldTn = ?, fldAdr = ?, fldNetName = ?, fldPhone = ?, fldKod" & _
            "Domain = ?, fldOperator = ?, fldNote = ?, fldDol = ?, fldKodPlace = ? WHERE (fld" & _
            "KodPeople = ?) AND (fldAdr = ? OR ? IS NULL AND fldAdr IS NULL) AND (fldDol = ? " & _
            "OR ? IS NULL AND fldDol IS NULL) AND (fldFio = ? OR ? IS NULL AND fldFio IS NULL" & _
            ") AND (fldKodDomain = ? OR ? IS NULL AND fldKodDomain IS NULL) AND (fldKodFirm =" & _
            " ? OR ? IS NULL AND fldKodFirm IS NULL) AND (fldKodPlace = ? OR ? IS NULL AND fl" & _
            "dKodPlace IS NULL) AND (fldKodShop = ? OR ? IS NULL AND fldKodShop IS NULL) AND " & _
            "(fldKodSite = ? OR ? IS NULL AND fldKodSite IS NULL) AND (fldNetName = ? OR ? IS" & _
            " NULL AND fldNetName IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL)" & _
            " AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPhone = ? OR" & _
            " ? IS NULL AND fldPhone IS NULL) AND (fldTn = ? OR ? IS NULL AND fldTn IS NULL)"
        Me.OleDbUpdateCommand16.Connection = Me.odc
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, "fldFio"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, "fldTn"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, "fldAdr"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldNetName"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPhone"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, "fldDol"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDol1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDol", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFio1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPhone1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPhone", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldTn1", System.Data.OleDb.OleDbType.VarWChar, 6, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldTn", System.Data.DataRowVersion.Original, Nothing))
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.Location = New System.Drawing.Point(84, 456)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(32, 32)
        Me.btnAdd.TabIndex = 154
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Добавить устройство")
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.btnDel.Location = New System.Drawing.Point(136, 456)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 32)
        Me.btnDel.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.btnDel, "Удалить устройство")
        Me.btnModify.Image = CType(resources.GetObject("btnModify.Image"), System.Drawing.Image)
        Me.btnModify.Location = New System.Drawing.Point(336, 448)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(16, 16)
        Me.btnModify.TabIndex = 141
        Me.ToolTip1.SetToolTip(Me.btnModify, "Редактировать")
        Me.btnModify.Visible = False
        Me.btnType.Image = CType(resources.GetObject("btnType.Image"), System.Drawing.Image)
        Me.btnType.Location = New System.Drawing.Point(448, 31)
        Me.btnType.Name = "btnType"
        Me.btnType.Size = New System.Drawing.Size(24, 24)
        Me.btnType.TabIndex = 102
        Me.ToolTip1.SetToolTip(Me.btnType, "Выбор конкретной модели")
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(32, 456)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(32, 31)
        Me.btnSave.TabIndex = 153
        Me.ToolTip1.SetToolTip(Me.btnSave, "OK")
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(312, 448)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(16, 16)
        Me.btnCancel.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Отмена")
        Me.btnCancel.Visible = False
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(168, 78)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 104
        Me.ToolTip1.SetToolTip(Me.Button1, "Поиск устройств")
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(296, 78)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 106
        Me.ToolTip1.SetToolTip(Me.Button2, "Поиск устройств")
        Me.del.CommandText = "DELETE FROM tblMotionOutlay WHERE (fldKodDevice = ?)"
        Me.del.Connection = Me.odc
        Me.del.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.sdaOld.DeleteCommand = Me.OleDbDeleteCommand17
        Me.sdaOld.InsertCommand = Me.OleDbInsertCommand17
        Me.sdaOld.SelectCommand = Me.OleDbSelectCommand18
        Me.sdaOld.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblDevice", New System.Data.Common.DataColumnMapping() {DataColumnMapping66, DataColumnMapping67, DataColumnMapping68, DataColumnMapping69, DataColumnMapping70, DataColumnMapping71, DataColumnMapping72, DataColumnMapping73, DataColumnMapping74, DataColumnMapping75, DataColumnMapping76, DataColumnMapping77, DataColumnMapping78, DataColumnMapping79, DataColumnMapping80, DataColumnMapping81, DataColumnMapping82, DataColumnMapping83, DataColumnMapping84, DataColumnMapping85, DataColumnMapping86, DataColumnMapping87, DataColumnMapping88, DataColumnMapping89, DataColumnMapping90, DataColumnMapping91, DataColumnMapping92, DataColumnMapping93, DataColumnMapping94, DataColumnMapping95, DataColumnMapping96, DataColumnMapping97, DataColumnMapping98, DataColumnMapping99, DataColumnMapping100, DataColumnMapping101, DataColumnMapping102, DataColumnMapping103})})
        Me.sdaOld.UpdateCommand = Me.OleDbUpdateCommand17
        Me.OleDbDeleteCommand17.CommandText = "DELETE FROM tblDevice WHERE (fldKodDevice = ?) AND (fldBillDate = ? OR ? IS NULL " & _
            "AND fldBillDate IS NULL) AND (fldBillNom = ? OR ? IS NULL AND fldBillNom IS NULL" & _
            ") AND (fldDatePlacing = ? OR ? IS NULL AND fldDatePlacing IS NULL) AND (fldDateP" & _
            "ost = ? OR ? IS NULL AND fldDatePost IS NULL) AND (fldFioPlacing = ? OR ? IS NUL" & _
            "L AND fldFioPlacing IS NULL) AND (fldGarDate = ? OR ? IS NULL AND fldGarDate IS " & _
            "NULL) AND (fldGarNom = ? OR ? IS NULL AND fldGarNom IS NULL) AND (fldGarPeriod =" & _
            " ? OR ? IS NULL AND fldGarPeriod IS NULL) AND (fldGarTo = ? OR ? IS NULL AND fld" & _
            "GarTo IS NULL) AND (fldHistoryMove = ?) AND (fldHistoryProf = ?) AND (fldInvNom " & _
            "= ? OR ? IS NULL AND fldInvNom IS NULL) AND (fldKodDepot = ? OR ? IS NULL AND fl" & _
            "dKodDepot IS NULL) AND (fldKodDevice1 = ? OR ? IS NULL AND fldKodDevice1 IS NULL" & _
            ") AND (fldKodDeviceOld = ? OR ? IS NULL AND fldKodDeviceOld IS NULL) AND (fldKod" & _
            "Driver = ? OR ? IS NULL AND fldKodDriver IS NULL) AND (fldKodLiquidate = ? OR ? " & _
            "IS NULL AND fldKodLiquidate IS NULL) AND (fldKodModel = ? OR ? IS NULL AND fldKod" & _
            "Model IS NULL) AND (fldKodPeople = ? OR ? IS NULL AND fldKodPeople IS NULL) AND " & _
            "(fldKodPlace = ? OR ? IS NULL AND fldKodPlace IS NULL) AND (fldKodPlacing = ? OR" & _
            " ? IS NULL AND fldKodPlacing IS NULL) AND (fldKodState = ? OR ? IS NULL AND fldKo" & _
            "dState IS NULL) AND (fldKodSupplier = ? OR ? IS NULL AND fldKodSupplier IS NULL)" & _
            " AND (fldKodType = ? OR ? IS NULL AND fldKodType IS NULL) AND (fldKompl = ?) AND" & _
            " (fldLiquidate = ? OR ? IS NULL AND fldLiquidate IS NULL) AND (fldMakeDate = ? O" & _
            "R ? IS NULL AND fldMakeDate IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote I" & _
            "S NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPayDa" & _
            "te = ? OR ? IS NULL AND fldPayDate IS NULL) AND (fldPayNom = ? OR ? IS NULL AND " & _
            "fldPayNom IS NULL) AND (fldPrice = ? OR ? IS NULL AND fldPrice IS NULL) AND (fld" & _
            "Prof = ? OR ? IS NULL AND fldProf IS NULL) AND (fldRas = ?) AND (fldSerNom = ? O" & _
            "R ? IS NULL AND fldSerNom IS NULL) AND (fldWayBillDate = ? OR ? IS NULL AND fldW" & _
            "ayBillDate IS NULL) AND (fldWayBillNom = ? OR ? IS NULL AND fldWayBillNom IS NUL" & _
            "L)"
        Me.OleDbDeleteCommand17.Connection = Me.odc
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePost", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePost", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarPeriod", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarPeriod", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarPeriod1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarPeriod", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarTo", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarTo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarTo1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarTo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHistoryMove", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHistoryMove", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHistoryProf", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHistoryProf", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldInvNom", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldInvNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldInvNom1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldInvNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice11", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDeviceOld", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDeviceOld", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDeviceOld1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDeviceOld", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDriver", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDriver", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDriver1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDriver", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodLiquidate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodLiquidate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodLiquidate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodModel1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodState1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSupplier", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSupplier", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSupplier1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSupplier", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodType1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKompl", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldLiquidate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldLiquidate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldLiquidate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldMakeDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldMakeDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldMakeDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldMakeDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldProf", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldProf", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldProf1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldProf", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRas", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRas", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSerNom1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldWayBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldWayBillDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillDate", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldWayBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldWayBillNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillNom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbInsertCommand17.CommandText = "INSERT INTO tblDevice(fldKodDevice, fldKodPlace, fldKodPeople, fldKodType, fldKod" & _
            "Model, fldKodSupplier, fldSerNom, fldInvNom, fldWayBillNom, fldWayBillDate, fldB" & _
            "illNom, fldBillDate, fldPayNom, fldPayDate, fldGarNom, fldGarDate, fldGarPeriod," & _
            " fldGarTo, fldPrice, fldKodState, fldKodDriver, fldMakeDate, fldLiquidate, fldKo" & _
            "dLiquidate, fldDatePlacing, fldFioPlacing, fldKodPlacing, fldProf, fldHistoryPro" & _
            "f, fldHistoryMove, fldKodDevice1, fldKodDepot, fldOperator, fldNote, fldDatePost" & _
            ", fldKompl, fldRas, fldKodDeviceOld) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand17.Connection = Me.odc
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSupplier", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSupplier"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSerNom"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldInvNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldInvNom"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldWayBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldWayBillNom"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldWayBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldWayBillDate"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldBillNom"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillDate"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPayNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPayNom"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPayDate"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGarNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldGarNom"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGarDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarDate"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGarPeriod", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarPeriod"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGarTo", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarTo"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPrice", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodState"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDriver", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDriver"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldMakeDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldMakeDate"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldLiquidate"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodLiquidate"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDatePlacing"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlacing"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldProf", System.Data.OleDb.OleDbType.VarWChar, 30, "fldProf"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHistoryProf", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryProf"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHistoryMove", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryMove"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice1"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, "fldKompl"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRas", System.Data.OleDb.OleDbType.[Boolean], 2, "fldRas"))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDeviceOld", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDeviceOld"))
        Me.OleDbSelectCommand18.CommandText = "SELECT fldKodDevice, fldKodPlace, fldKodPeople, fldKodType, fldKodModel, fldKodSup" & _
            "plier, fldSerNom, fldInvNom, fldWayBillNom, fldWayBillDate, fldBillNom, fldBillD" & _
            "ate, fldPayNom, fldPayDate, fldGarNom, fldGarDate, fldGarPeriod, fldGarTo, fldPr" & _
            "ice, fldKodState, fldKodDriver, fldMakeDate, fldLiquidate, fldKodLiquidate, fldD" & _
            "atePlacing, fldFioPlacing, fldKodPlacing, fldProf, fldHistoryProf, fldHistoryMov" & _
            "e, fldKodDevice1, fldKodDepot, fldOperator, fldNote, fldDatePost, fldKompl, fldR" & _
            "as, fldKodDeviceOld FROM tblDevice WHERE (fldKodDeviceOld = ?)"
        Me.OleDbSelectCommand18.Connection = Me.odc
        Me.OleDbSelectCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDeviceOld", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDeviceOld"))
        Me.OleDbUpdateCommand17.CommandText = "UPDATE tblDevice SET fldKodDevice = ?, fldKodPlace = ?, fldKodPeople = ?, fldKodT" & _
            "ype = ?, fldKodModel = ?, fldKodSupplier = ?, fldSerNom = ?, fldInvNom = ?, fldW" & _
            "ayBillNom = ?, fldWayBillDate = ?, fldBillNom = ?, fldBillDate = ?, fldPayNom = ?" & _
            ", fldPayDate = ?, fldGarNom = ?, fldGarDate = ?, fldGarPeriod = ?, fldGarTo = ?, " & _
            "fldPrice = ?, fldKodState = ?, fldKodDriver = ?, fldMakeDate = ?, fldLiquidate =" & _
            " ?, fldKodLiquidate = ?, fldDatePlacing = ?, fldFioPlacing = ?, fldKodPlacing = ?" & _
            ", fldProf = ?, fldHistoryProf = ?, fldHistoryMove = ?, fldKodDevice1 = ?, fldKod" & _
            "Depot = ?, fldOperator = ?, fldNote = ?, fldDatePost = ?, fldKompl = ?, fldRas =" & _
            " ?, fldKodDeviceOld = ? WHERE (fldKodDevice = ?) AND (fldBillDate = ? OR ? IS NUL" & _
            "L AND fldBillDate IS NULL) AND (fldBillNom = ? OR ? IS NULL AND fldBillNom IS NU" & _
            "LL) AND (fldDatePlacing = ? OR ? IS NULL AND fldDatePlacing IS NULL) AND (fldDat" & _
            "ePost = ? OR ? IS NULL AND fldDatePost IS NULL) AND (fldFioPlacing = ? OR ? IS N" & _
            "ULL AND fldFioPlacing IS NULL) AND (fldGarDate = ? OR ? IS NULL AND fldGarDate I" & _
            "S NULL) AND (fldGarNom = ? OR ? IS NULL AND fldGarNom IS NULL) AND (fldGarPeriod" & _
            " = ? OR ? IS NULL AND fldGarPeriod IS NULL) AND (fldGarTo = ? OR ? IS NULL AND f" & _
            "ldGarTo IS NULL) AND (fldHistoryMove = ?) AND (fldHistoryProf = ?) AND (fldInvNo" & _
            "m = ? OR ? IS NULL AND fldInvNom IS NULL) AND (fldKodDepot = ? OR ? IS NULL AND " & _
            "fldKodDepot IS NULL) AND (fldKodDevice1 = ? OR ? IS NULL AND fldKodDevice1 IS NU" & _
            "LL) AND (fldKodDeviceOld = ? OR ? IS NULL AND fldKodDeviceOld IS NULL) AND (fldK" & _
            "odDriver = ? OR ? IS NULL AND fldKodDriver IS NULL) AND (fldKodLiquidate = ? OR " & _
            "? IS NULL AND fldKodLiquidate IS NULL) AND (fldKodModel = ? OR ? IS NULL AND fld" & _
            "KodModel IS NULL) AND (fldKodPeople = ? OR ? IS NULL AND fldKodPeople IS NULL) A" & _
            "ND (fldKodPlace = ? OR ? IS NULL AND fldKodPlace IS NULL) AND (fldKodPlacing = ?" & _
            " OR ? IS NULL AND fldKodPlacing IS NULL) AND (fldKodState = ? OR ? IS NULL AND f" & _
            "ldKodState IS NULL) AND (fldKodSupplier = ? OR ? IS NULL AND fldKodSupplier IS N" & _
            "ULL) AND (fldKodType = ? OR ? IS NULL AND fldKodType IS NULL) AND (fldKompl = ?)" & _
            " AND (fldLiquidate = ? OR ? IS NULL AND fldLiquidate IS NULL) AND (fldMakeDate =" & _
            " ? OR ? IS NULL AND fldMakeDate IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNo" & _
            "te IS NULL) AND (fldOperator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldP" & _
            "ayDate = ? OR ? IS NULL AND fldPayDate IS NULL) AND (fldPayNom = ? OR ? IS NULL " & _
            "AND fldPayNom IS NULL) AND (fldPrice = ? OR ? IS NULL AND fldPrice IS NULL) AND " & _
            "(fldProf = ? OR ? IS NULL AND fldProf IS NULL) AND (fldRas = ?) AND (fldSerNom =" & _
            " ? OR ? IS NULL AND fldSerNom IS NULL) AND (fldWayBillDate = ? OR ? IS NULL AND " & _
            "fldWayBillDate IS NULL) AND (fldWayBillNom = ? OR ? IS NULL AND fldWayBillNom IS" & _
            " NULL)"
        Me.OleDbUpdateCommand17.Connection = Me.odc
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
    End Sub

End Class

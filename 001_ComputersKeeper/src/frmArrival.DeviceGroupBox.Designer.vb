Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmArrival
	Inherits Computers_Keeper.parent
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldLiquidate"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodLiquidate"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDatePlacing"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlacing"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldProf", System.Data.OleDb.OleDbType.VarWChar, 30, "fldProf"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHistoryProf", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryProf"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHistoryMove", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryMove"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice1"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, "fldKompl"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRas", System.Data.OleDb.OleDbType.[Boolean], 2, "fldRas"))
		Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDeviceOld", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDeviceOld"))
		Me.OleDbSelectCommand19.CommandText = "SELECT fldKodDevice, fldKodPlace, fldKodPeople, fldKodType, fldKodModel, fldKodSup" & _
		"plier, fldSerNom, fldInvNom, fldWayBillNom, fldWayBillDate, fldBillNom, fldBillDa" & _
		"te, fldPayNom, fldPayDate, fldGarNom, fldGarDate, fldGarPeriod, fldGarTo, fldPric" & _
		"e, fldKodState, fldKodDriver, fldMakeDate, fldLiquidate, fldKodLiquidate, fldDate" & _
		"Placing, fldFioPlacing, fldKodPlacing, fldProf, fldHistoryProf, fldHistoryMove, f" & _
		"ldKodDevice1, fldKodDepot, fldOperator, fldNote, fldDatePost, fldKompl, fldRas, f" & _
		"ldKodDeviceOld FROM tblDevice"
		Me.OleDbSelectCommand19.Connection = Me.odc
		Me.OleDbUpdateCommand18.CommandText = "UPDATE tblDevice SET fldKodDevice = ?, fldKodPlace = ?, fldKodPeople = ?, fldKodT" & _
		"ype = ?, fldKodModel = ?, fldKodSupplier = ?, fldSerNom = ?, fldInvNom = ?, fldWa" & _
		"yBillNom = ?, fldWayBillDate = ?, fldBillNom = ?, fldBillDate = ?, fldPayNom = ?," & _
		" fldPayDate = ?, fldGarNom = ?, fldGarDate = ?, fldGarPeriod = ?, fldGarTo = ?, f" & _
		"ldPrice = ?, fldKodState = ?, fldKodDriver = ?, fldMakeDate = ?, fldLiquidate = ?," & _
		" fldKodLiquidate = ?, fldDatePlacing = ?, fldFioPlacing = ?, fldKodPlacing = ?, f" & _
		"ldProf = ?, fldHistoryProf = ?, fldHistoryMove = ?, fldKodDevice1 = ?, fldKodDepo" & _
		"t = ?, fldOperator = ?, fldNote = ?, fldDatePost = ?, fldKompl = ?, fldRas = ?, f" & _
		"ldKodDeviceOld = ? WHERE (fldKodDevice = ?) AND (fldBillDate = ? OR ? IS NULL AND" & _
		" fldBillDate IS NULL) AND (fldBillNom = ? OR ? IS NULL AND fldBillNom IS NULL) A" & _
		"ND (fldDatePlacing = ? OR ? IS NULL AND fldDatePlacing IS NULL) AND (fldDatePost " & _
		"= ? OR ? IS NULL AND fldDatePost IS NULL) AND (fldFioPlacing = ? OR ? IS NULL AND" & _
		" fldFioPlacing IS NULL) AND (fldGarDate = ? OR ? IS NULL AND fldGarDate IS NULL) " & _
		"AND (fldGarNom = ? OR ? IS NULL AND fldGarNom IS NULL) AND (fldGarPeriod = ? OR ?" & _
		" IS NULL AND fldGarPeriod IS NULL) AND (fldGarTo = ? OR ? IS NULL AND fldGarTo IS" & _
		" NULL) AND (fldHistoryMove = ?) AND (fldHistoryProf = ?) AND (fldInvNom = ? OR ?" & _
		" IS NULL AND fldInvNom IS NULL) AND (fldKodDepot = ? OR ? IS NULL AND fldKodDepot" & _
		" IS NULL) AND (fldKodDevice1 = ? OR ? IS NULL AND fldKodDevice1 IS NULL) AND (fld" & _
		"KodDeviceOld = ? OR ? IS NULL AND fldKodDeviceOld IS NULL) AND (fldKodDriver = ? " & _
		"OR ? IS NULL AND fldKodDriver IS NULL) AND (fldKodLiquidate = ? OR ? IS NULL AND" & _
		" fldKodLiquidate IS NULL) AND (fldKodModel = ? OR ? IS NULL AND fldKodModel IS NU" & _
		"LL) AND (fldKodPeople = ? OR ? IS NULL AND fldKodPeople IS NULL) AND (fldKodPlace" & _
		" = ? OR ? IS NULL AND fldKodPlace IS NULL) AND (fldKodPlacing = ? OR ? IS NULL AN" & _
		"D fldKodPlacing IS NULL) AND (fldKodState = ? OR ? IS NULL AND fldKodState IS NUL" & _
		"L) AND (fldKodSupplier = ? OR ? IS NULL AND fldKodSupplier IS NULL) AND (fldKodTy" & _
		"pe = ? OR ? IS NULL AND fldKodType IS NULL) AND (fldKompl = ?) AND (fldLiquidate " & _
		"= ? OR ? IS NULL AND fldLiquidate IS NULL) AND (fldMakeDate = ? OR ? IS NULL AND " & _
		"fldMakeDate IS NULL) AND (fldNote = ? OR ? IS NULL AND fldNote IS NULL) AND (fldO" & _
		"perator = ? OR ? IS NULL AND fldOperator IS NULL) AND (fldPayDate = ? OR ? IS NUL" & _
		"L AND fldPayDate IS NULL) AND (fldPayNom = ? OR ? IS NULL AND fldPayNom IS NULL) " & _
		"AND (fldPrice = ? OR ? IS NULL AND fldPrice IS NULL) AND (fldProf = ? OR ? IS NUL" & _
		"L AND fldProf IS NULL) AND (fldRas = ?) AND (fldSerNom = ? OR ? IS NULL AND fldSe" & _
		"rNom IS NULL) AND (fldWayBillDate = ? OR ? IS NULL AND fldWayBillDate IS NULL) AN" & _
		"D (fldWayBillNom = ? OR ? IS NULL AND fldWayBillNom IS NULL)"
		Me.OleDbUpdateCommand18.Connection = Me.odc
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodSupplier", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSupplier"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSerNom"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldInvNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldInvNom"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldWayBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldWayBillNom"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldWayBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldWayBillDate"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldBillNom"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillDate"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPayNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPayNom"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPayDate"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGarNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldGarNom"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGarDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarDate"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGarPeriod", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarPeriod"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldGarTo", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarTo"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldPrice", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Current, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodState"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDriver", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDriver"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldMakeDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldMakeDate"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldLiquidate"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodLiquidate"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDatePlacing"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlacing"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldProf", System.Data.OleDb.OleDbType.VarWChar, 30, "fldProf"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHistoryProf", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryProf"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldHistoryMove", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryMove"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice1"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, "fldKompl"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldRas", System.Data.OleDb.OleDbType.[Boolean], 2, "fldRas"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("fldKodDeviceOld", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDeviceOld"))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldBillNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePost", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePost", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarPeriod", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarPeriod", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarPeriod1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarPeriod", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarTo", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarTo", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldGarTo1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarTo", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHistoryMove", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHistoryMove", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldHistoryProf", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHistoryProf", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldInvNom", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldInvNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldInvNom1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldInvNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDepot1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDevice11", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDeviceOld", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDeviceOld", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDeviceOld1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDeviceOld", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDriver", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDriver", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodDriver1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDriver", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodLiquidate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodLiquidate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodLiquidate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodModel1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodState1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSupplier", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSupplier", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodSupplier1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSupplier", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKodType1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKompl", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldLiquidate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldLiquidate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldLiquidate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldMakeDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldMakeDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldMakeDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldMakeDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPayNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldPrice1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldProf", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldProf", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldProf1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldProf", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldRas", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRas", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldSerNom1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldWayBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldWayBillDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillDate", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldWayBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillNom", System.Data.DataRowVersion.Original, Nothing))
		Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_fldWayBillNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillNom", System.Data.DataRowVersion.Original, Nothing))
		'
		'Ds_Test_Device1
		'
		Me.Ds_Test_Device1.DataSetName = "ds_Test_Device"
		Me.Ds_Test_Device1.Locale = New System.Globalization.CultureInfo("ru-RU")
		Me.Ds_Test_Device1.Namespace = "http://www.tempuri.org/ds_Test_Device.xsd"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtLiquidate, Me.txtMakeDate, Me.txtDatePlacing, Me.txtWayBillDate, Me.txtPayDate, Me.txtDatePost, Me.txtGarTo, Me.txtGarDate, Me.txtBillDate, Me.Button2, Me.Button1, Me.Label35, Me.Label34, Me.cmbAdd, Me.cmbPayer, Me.txtCourseU, Me.Label26, Me.txtPriceU, Me.Label29, Me.Label1, Me.txtModel, Me.txtType, Me.Label2, Me.Label4, Me.Label5, Me.txtSerNom, Me.txtInvNom, Me.txtGarNom, Me.Label10, Me.Label11, Me.Label12, Me.txtPayNom, Me.txtPrice, Me.cmbState, Me.Label16, Me.cmbDriver, Me.Label17, Me.Label18, Me.Label22, Me.Label23, Me.txtFioPlacing, Me.Label24, Me.Label25, Me.cmbPlacing, Me.txtProf, Me.btnAdd, Me.btnDel, Me.cmbSupp, Me.btnType, Me.Label3, Me.txtWayBillNom, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.txtBillNom, Me.txtGarPeriod, Me.Label13, Me.Label14, Me.Label15, Me.Label20, Me.Label19, Me.Label21, Me.Label32, Me.cmbLiquidate, Me.Label31, Me.ckbKompl, Me.Label27, Me.ckbMove, Me.Label28, Me.cmbDepot, Me.Label30, Me.txtNote, Me.ckbRas, Me.Label33, Me.btnSave, Me.ckbProf, Me.btnModify, Me.btnCancel})
		Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
		Me.GroupBox1.Location = New System.Drawing.Point(272, 0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(536, 502)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = " Данные об устройстве "
		'
		'txtLiquidate
		'
		Me.txtLiquidate.Checked = False
		Me.txtLiquidate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.txtLiquidate.Location = New System.Drawing.Point(8, 320)
		Me.txtLiquidate.Name = "txtLiquidate"
		Me.txtLiquidate.ShowCheckBox = True
		Me.txtLiquidate.Size = New System.Drawing.Size(96, 20)
		Me.txtLiquidate.TabIndex = 143
		'
		'txtMakeDate
		'
		Me.txtMakeDate.Checked = False
		Me.txtMakeDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
		Me.txtMakeDate.Location = New System.Drawing.Point(8, 360)
		Me.txtMakeDate.Name = "txtMakeDate"
		Me.txtMakeDate.ShowCheckBox = True
		Me.txtMakeDate.Size = New System.Drawing.Size(96, 20)
		Me.txtMakeDate.TabIndex = 146
		'
		'txtDatePlacing
		'
		Me.txtDatePlacing.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.txtDatePlacing.Location = New System.Drawing.Point(8, 280)
		Me.txtDatePlacing.Name = "txtDatePlacing"
		Me.txtDatePlacing.Size = New System.Drawing.Size(96, 20)
		Me.txtDatePlacing.TabIndex = 140
		'
		'txtWayBillDate
		'
		Me.txtWayBillDate.Checked = False
		Me.txtWayBillDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.txtWayBillDate.Location = New System.Drawing.Point(424, 120)
		Me.txtWayBillDate.Name = "txtWayBillDate"
		Me.txtWayBillDate.ShowCheckBox = True
		Me.txtWayBillDate.Size = New System.Drawing.Size(96, 20)
		Me.txtWayBillDate.TabIndex = 126
		'
		'txtPayDate
		'
		Me.txtPayDate.Checked = False
		Me.txtPayDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.txtPayDate.Location = New System.Drawing.Point(424, 160)
		Me.txtPayDate.Name = "txtPayDate"
		Me.txtPayDate.ShowCheckBox = True
		Me.txtPayDate.Size = New System.Drawing.Size(96, 20)
		Me.txtPayDate.TabIndex = 131
		'
		'txtDatePost
		'
		Me.txtDatePost.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.txtDatePost.Location = New System.Drawing.Point(8, 120)
		Me.txtDatePost.Name = "txtDatePost"
		Me.txtDatePost.Size = New System.Drawing.Size(96, 20)
		Me.txtDatePost.TabIndex = 122
		'
		'txtGarTo
		'
		Me.txtGarTo.Checked = False
		Me.txtGarTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.txtGarTo.Location = New System.Drawing.Point(424, 240)
		Me.txtGarTo.Name = "txtGarTo"
		Me.txtGarTo.ShowCheckBox = True
		Me.txtGarTo.Size = New System.Drawing.Size(96, 20)
		Me.txtGarTo.TabIndex = 139
		'
		'txtGarDate
		'
		Me.txtGarDate.Checked = False
		Me.txtGarDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.txtGarDate.Location = New System.Drawing.Point(424, 200)
		Me.txtGarDate.Name = "txtGarDate"
		Me.txtGarDate.ShowCheckBox = True
		Me.txtGarDate.Size = New System.Drawing.Size(96, 20)
		Me.txtGarDate.TabIndex = 135
		'
		'txtBillDate
		'
		Me.txtBillDate.Checked = False
		Me.txtBillDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.txtBillDate.Location = New System.Drawing.Point(424, 80)
		Me.txtBillDate.Name = "txtBillDate"
		Me.txtBillDate.ShowCheckBox = True
		Me.txtBillDate.Size = New System.Drawing.Size(96, 20)
		Me.txtBillDate.TabIndex = 115
		'
		'Label35
		'
		Me.Label35.Location = New System.Drawing.Point(128, 184)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(88, 16)
		Me.Label35.TabIndex = 153
		Me.Label35.Text = "Дополнение"
		'
		'Label34
		'
		Me.Label34.Location = New System.Drawing.Point(128, 144)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(116, 16)
		Me.Label34.TabIndex = 152
		Me.Label34.Text = "Плательщик"
		'
		'cmbAdd
		'
		Me.cmbAdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbAdd.Location = New System.Drawing.Point(116, 200)
		Me.cmbAdd.MaxDropDownItems = 25
		Me.cmbAdd.Name = "cmbAdd"
		Me.cmbAdd.Size = New System.Drawing.Size(208, 21)
		Me.cmbAdd.TabIndex = 133
		'
		'cmbPayer
		'
		Me.cmbPayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPayer.Location = New System.Drawing.Point(116, 160)
		Me.cmbPayer.MaxDropDownItems = 25
		Me.cmbPayer.Name = "cmbPayer"
		Me.cmbPayer.Size = New System.Drawing.Size(208, 21)
		Me.cmbPayer.TabIndex = 129
		'
		'txtCourseU
		'
		Me.txtCourseU.Location = New System.Drawing.Point(8, 200)
		Me.txtCourseU.MaxLength = 15
		Me.txtCourseU.Name = "txtCourseU"
		Me.txtCourseU.Size = New System.Drawing.Size(96, 20)
		Me.txtCourseU.TabIndex = 132
		Me.txtCourseU.Text = "0"
		'
		'Label26
		'
		Me.Label26.Location = New System.Drawing.Point(16, 184)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(72, 16)
		Me.Label26.TabIndex = 146
		Me.Label26.Text = "Курс У.Е."
		'
		'txtPriceU
		'
		Me.txtPriceU.Location = New System.Drawing.Point(8, 240)
		Me.txtPriceU.MaxLength = 15
		Me.txtPriceU.Name = "txtPriceU"
		Me.txtPriceU.Size = New System.Drawing.Size(96, 20)
		Me.txtPriceU.TabIndex = 136
		Me.txtPriceU.Text = "0"
		'
		'Label29
		'
		Me.Label29.Location = New System.Drawing.Point(16, 224)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(88, 16)
		Me.Label29.TabIndex = 149
		Me.Label29.Text = "Цена в У.Е."
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(16, 17)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(32, 16)
		Me.Label1.TabIndex = 73
		Me.Label1.Text = "Тип"
		'
		'txtModel
		'
		Me.txtModel.BackColor = System.Drawing.SystemColors.HighlightText
		Me.txtModel.Enabled = False
		Me.txtModel.Location = New System.Drawing.Point(232, 33)
		Me.txtModel.MaxLength = 60
		Me.txtModel.Name = "txtModel"
		Me.txtModel.Size = New System.Drawing.Size(208, 20)
		Me.txtModel.TabIndex = 101
		Me.txtModel.Tag = "xxx"
		Me.txtModel.Text = "<не задано>"
		'
		'txtType
		'
		Me.txtType.BackColor = System.Drawing.SystemColors.HighlightText
		Me.txtType.Enabled = False
		Me.txtType.Location = New System.Drawing.Point(8, 33)
		Me.txtType.MaxLength = 60
		Me.txtType.Name = "txtType"
		Me.txtType.Size = New System.Drawing.Size(216, 20)
		Me.txtType.TabIndex = 100
		Me.txtType.Tag = "xxx"
		Me.txtType.Text = "<не задано>"
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(240, 17)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(48, 16)
		Me.Label2.TabIndex = 74
		Me.Label2.Text = "Модель"
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(16, 64)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(96, 16)
		Me.Label4.TabIndex = 76
		Me.Label4.Text = "Серийный номер"
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(200, 64)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(120, 16)
		Me.Label5.TabIndex = 77
		Me.Label5.Text = "Инвентарный номер"
		'
		'txtSerNom
		'
		Me.txtSerNom.Location = New System.Drawing.Point(8, 80)
		Me.txtSerNom.MaxLength = 40
		Me.txtSerNom.Name = "txtSerNom"
		Me.txtSerNom.Size = New System.Drawing.Size(160, 20)
		Me.txtSerNom.TabIndex = 103
		Me.txtSerNom.Text = ""
		'
		'txtInvNom
		'
		Me.txtInvNom.Location = New System.Drawing.Point(208, 80)
		Me.txtInvNom.MaxLength = 40
		Me.txtInvNom.Name = "txtInvNom"
		Me.txtInvNom.Size = New System.Drawing.Size(88, 20)
		Me.txtInvNom.TabIndex = 105
		Me.txtInvNom.Text = ""
		'
		'txtGarNom
		'
		Me.txtGarNom.Location = New System.Drawing.Point(336, 200)
		Me.txtGarNom.MaxLength = 30
		Me.txtGarNom.Name = "txtGarNom"
		Me.txtGarNom.Size = New System.Drawing.Size(72, 20)
		Me.txtGarNom.TabIndex = 134
		Me.txtGarNom.Text = ""
		'
		'Label10
		'
		Me.Label10.Location = New System.Drawing.Point(336, 144)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(96, 16)
		Me.Label10.TabIndex = 82
		Me.Label10.Text = "Платёжка №"
		'
		'Label11
		'
		Me.Label11.Location = New System.Drawing.Point(432, 144)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(72, 16)
		Me.Label11.TabIndex = 83
		Me.Label11.Text = "От"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(312, 184)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(112, 16)
		Me.Label12.TabIndex = 84
		Me.Label12.Text = "Гарантийный талон"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'txtPayNom
		'
		Me.txtPayNom.Location = New System.Drawing.Point(336, 160)
		Me.txtPayNom.MaxLength = 30
		Me.txtPayNom.Name = "txtPayNom"
		Me.txtPayNom.Size = New System.Drawing.Size(72, 20)
		Me.txtPayNom.TabIndex = 130
		Me.txtPayNom.Text = ""
		'
		'txtPrice
		'
		Me.txtPrice.Location = New System.Drawing.Point(8, 160)
		Me.txtPrice.MaxLength = 15
		Me.txtPrice.Name = "txtPrice"
		Me.txtPrice.Size = New System.Drawing.Size(96, 20)
		Me.txtPrice.TabIndex = 127
		Me.txtPrice.Text = "0"
		'
		'cmbState
		'
		Me.cmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbState.Location = New System.Drawing.Point(116, 320)
		Me.cmbState.MaxDropDownItems = 25
		Me.cmbState.Name = "cmbState"
		Me.cmbState.Size = New System.Drawing.Size(208, 21)
		Me.cmbState.TabIndex = 144
		'
		'Label16
		'
		Me.Label16.Location = New System.Drawing.Point(16, 144)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(32, 16)
		Me.Label16.TabIndex = 88
		Me.Label16.Text = "Цена"
		'
		'cmbDriver
		'
		Me.cmbDriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbDriver.Location = New System.Drawing.Point(116, 240)
		Me.cmbDriver.MaxDropDownItems = 25
		Me.cmbDriver.Name = "cmbDriver"
		Me.cmbDriver.Size = New System.Drawing.Size(208, 21)
		Me.cmbDriver.TabIndex = 137
		'
		'Label17
		'
		Me.Label17.Location = New System.Drawing.Point(128, 304)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(120, 16)
		Me.Label17.TabIndex = 89
		Me.Label17.Text = "Данные о состоянии"
		'
		'Label18
		'
		Me.Label18.Location = New System.Drawing.Point(128, 224)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(96, 16)
		Me.Label18.TabIndex = 90
		Me.Label18.Text = "Хар-ка драйвера"
		'
		'Label22
		'
		Me.Label22.Location = New System.Drawing.Point(16, 264)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(88, 16)
		Me.Label22.TabIndex = 94
		Me.Label22.Text = "Дата установки"
		'
		'Label23
		'
		Me.Label23.Location = New System.Drawing.Point(336, 264)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(128, 16)
		Me.Label23.TabIndex = 95
		Me.Label23.Text = "Кто произв. установку"
		'
		'txtFioPlacing
		'
		Me.txtFioPlacing.Location = New System.Drawing.Point(336, 280)
		Me.txtFioPlacing.MaxLength = 30
		Me.txtFioPlacing.Name = "txtFioPlacing"
		Me.txtFioPlacing.Size = New System.Drawing.Size(184, 20)
		Me.txtFioPlacing.TabIndex = 142
		Me.txtFioPlacing.Text = ""
		'
		'Label24
		'
		Me.Label24.Location = New System.Drawing.Point(128, 264)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(112, 16)
		Me.Label24.TabIndex = 96
		Me.Label24.Text = "Причина установки"
		'
		'Label25
		'
		Me.Label25.Location = New System.Drawing.Point(336, 304)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(168, 16)
		Me.Label25.TabIndex = 97
		Me.Label25.Text = "Периодичность профилактики"
		'
		'cmbPlacing
		'
		Me.cmbPlacing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPlacing.Location = New System.Drawing.Point(116, 280)
		Me.cmbPlacing.MaxDropDownItems = 25
		Me.cmbPlacing.Name = "cmbPlacing"
		Me.cmbPlacing.Size = New System.Drawing.Size(208, 21)
		Me.cmbPlacing.TabIndex = 141
		'
		'txtProf
		'
		Me.txtProf.Location = New System.Drawing.Point(336, 320)
		Me.txtProf.MaxLength = 30
		Me.txtProf.Name = "txtProf"
		Me.txtProf.Size = New System.Drawing.Size(184, 20)
		Me.txtProf.TabIndex = 145
		Me.txtProf.Text = ""
		'
		'cmbSupp
		'
		Me.cmbSupp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbSupp.Location = New System.Drawing.Point(116, 120)
		Me.cmbSupp.MaxDropDownItems = 25
		Me.cmbSupp.Name = "cmbSupp"
		Me.cmbSupp.Size = New System.Drawing.Size(208, 21)
		Me.cmbSupp.TabIndex = 123
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(128, 104)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(96, 16)
		Me.Label3.TabIndex = 75
		Me.Label3.Text = "Поставщик"
		'
		'txtWayBillNom
		'
		Me.txtWayBillNom.Location = New System.Drawing.Point(336, 120)
		Me.txtWayBillNom.MaxLength = 30
		Me.txtWayBillNom.Name = "txtWayBillNom"
		Me.txtWayBillNom.Size = New System.Drawing.Size(72, 20)
		Me.txtWayBillNom.TabIndex = 125
		Me.txtWayBillNom.Text = ""
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(336, 64)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(88, 16)
		Me.Label6.TabIndex = 78
		Me.Label6.Text = "Номер счета"
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(432, 64)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(72, 16)
		Me.Label7.TabIndex = 79
		Me.Label7.Text = "Дата счета"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(336, 104)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(88, 16)
		Me.Label8.TabIndex = 80
		Me.Label8.Text = "Накладная №"
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(432, 104)
		Me.Label9.Name = "Label9"
	End Sub
#End Region
End Class

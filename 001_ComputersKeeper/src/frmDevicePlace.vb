Imports System.Data.OleDb
Partial Public Class frmDevicePlace
    Inherits parent

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevicePlace))
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"), _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"), _
            New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"), _
            New System.Data.OleDb.OleDbParameter("fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodType"), _
            New System.Data.OleDb.OleDbParameter("fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodModel"), _
            New System.Data.OleDb.OleDbParameter("fldKodSupplier", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSupplier"), _
            New System.Data.OleDb.OleDbParameter("fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldSerNom"), _
            New System.Data.OleDb.OleDbParameter("fldInvNom", System.Data.OleDb.OleDbType.VarWChar, 40, "fldInvNom"), _
            New System.Data.OleDb.OleDbParameter("fldWayBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldWayBillNom"), _
            New System.Data.OleDb.OleDbParameter("fldWayBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldWayBillDate"), _
            New System.Data.OleDb.OleDbParameter("fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldBillNom"), _
            New System.Data.OleDb.OleDbParameter("fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldBillDate"), _
            New System.Data.OleDb.OleDbParameter("fldPayNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldPayNom"), _
            New System.Data.OleDb.OleDbParameter("fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldPayDate"), _
            New System.Data.OleDb.OleDbParameter("fldGarNom", System.Data.OleDb.OleDbType.VarWChar, 30, "fldGarNom"), _
            New System.Data.OleDb.OleDbParameter("fldGarDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarDate"), _
            New System.Data.OleDb.OleDbParameter("fldGarPeriod", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarPeriod"), _
            New System.Data.OleDb.OleDbParameter("fldGarTo", System.Data.OleDb.OleDbType.VarWChar, 20, "fldGarTo"), _
            New System.Data.OleDb.OleDbParameter("fldPrice", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Current, Nothing), _
            New System.Data.OleDb.OleDbParameter("fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodState"), _
            New System.Data.OleDb.OleDbParameter("fldKodDriver", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDriver"), _
            New System.Data.OleDb.OleDbParameter("fldMakeDate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldMakeDate"), _
            New System.Data.OleDb.OleDbParameter("fldLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldLiquidate"), _
            New System.Data.OleDb.OleDbParameter("fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDatePlacing"), _
            New System.Data.OleDb.OleDbParameter("fldKodLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodLiquidate"), _
            New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing"), _
            New System.Data.OleDb.OleDbParameter("fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlacing"), _
            New System.Data.OleDb.OleDbParameter("fldProf", System.Data.OleDb.OleDbType.VarWChar, 30, "fldProf"), _
            New System.Data.OleDb.OleDbParameter("fldHistoryProf", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryProf"), _
            New System.Data.OleDb.OleDbParameter("fldHistoryMove", System.Data.OleDb.OleDbType.[Boolean], 2, "fldHistoryMove"), _
            New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice1"), _
            New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, "fldDatePost"), _
            New System.Data.OleDb.OleDbParameter("fldRas", System.Data.OleDb.OleDbType.[Boolean], 2, "fldRas"), _
            New System.Data.OleDb.OleDbParameter("fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, "fldKompl"), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldBillDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldBillNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldBillNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDatePost", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePost", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDatePost1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePost", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldGarDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldGarDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldGarNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldGarNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldGarPeriod", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarPeriod", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldGarPeriod1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarPeriod", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldGarTo", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarTo", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldGarTo1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldGarTo", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldHistoryMove", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHistoryMove", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldHistoryProf", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHistoryProf", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldInvNom", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldInvNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldInvNom1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldInvNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDepot1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice11", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDriver", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDriver", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDriver1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDriver", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodLiquidate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodLiquidate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodLiquidate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodModel", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodModel1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodModel", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodState1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodSupplier", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSupplier", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodSupplier1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSupplier", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodType", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodType1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodType", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKompl", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKompl", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldLiquidate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldLiquidate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldLiquidate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldLiquidate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldMakeDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldMakeDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldMakeDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldMakeDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldPayDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldPayDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldPayNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldPayNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldPayNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldPrice", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldPrice1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldPrice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldProf", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldProf", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldProf1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldProf", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldRas", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldRas", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldSerNom", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldSerNom1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldSerNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldWayBillDate", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldWayBillDate1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillDate", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldWayBillNom", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillNom", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldWayBillNom1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldWayBillNom", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Ds_SelectDevicePlaceM1
        '
        Me.Ds_SelectDevicePlaceM1.DataSetName = "ds_SelectDevicePlaceM"
        Me.Ds_SelectDevicePlaceM1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_SelectDevicePlaceM1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ContextMenu2
        '
        Me.ContextMenu2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.item2, Me.item_showprog})
        '
        'item2
        '
        Me.item2.Index = 0
        Me.item2.Text = "Показать товары"
        '
        'item_showprog
        '
        Me.item_showprog.Index = 1
        Me.item_showprog.Text = "Установленные программы"
        '
        'sdaMotion
        '
        Me.sdaMotion.DeleteCommand = Me.OleDbDeleteCommand6
        Me.sdaMotion.InsertCommand = Me.OleDbInsertCommand6
        Me.sdaMotion.SelectCommand = Me.OleDbSelectCommand7
        Me.sdaMotion.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblMotionOutlay", New System.Data.Common.DataColumnMapping() { _
            New System.Data.Common.DataColumnMapping("fldKodMotion", "fldKodMotion"), _
            New System.Data.Common.DataColumnMapping("fldKodArrivalOutlay", "fldKodArrivalOutlay"), _
            New System.Data.Common.DataColumnMapping("fldDateMotion", "fldDateMotion"), _
            New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace"), _
            New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople"), _
            New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice"), _
            New System.Data.Common.DataColumnMapping("fldKodDepot", "fldKodDepot"), _
            New System.Data.Common.DataColumnMapping("fldQMotion", "fldQMotion"), _
            New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), _
            New System.Data.Common.DataColumnMapping("fldSMotion", "fldSMotion"), _
            New System.Data.Common.DataColumnMapping("fldNote", "fldNote")})})
        Me.sdaMotion.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = resources.GetString("OleDbDeleteCommand6.CommandText")
        Me.OleDbDeleteCommand6.Connection = Me.odc
        Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodMotion", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDateMotion", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDateMotion1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodArrivalOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodArrivalOutlay", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodArrivalOutlay1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodArrivalOutlay", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDepot1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldQMotion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldQMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldQMotion1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldQMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldSMotion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldSMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldSMotion1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldSMotion", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = resources.GetString("OleDbInsertCommand6.CommandText")
        Me.OleDbInsertCommand6.Connection = Me.odc
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodMotion", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodMotion"), _
            New System.Data.OleDb.OleDbParameter("fldKodArrivalOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodArrivalOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldDateMotion", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"), _
            New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"), _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"), _
            New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"), _
            New System.Data.OleDb.OleDbParameter("fldQMotion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldQMotion", System.Data.DataRowVersion.Current, Nothing), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldSMotion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldSMotion", System.Data.DataRowVersion.Current, Nothing), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")})
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT fldKodMotion, fldKodArrivalOutlay, fldDateMotion, fldKodPlace, fldKodPeopl" & _
            "e, fldKodDevice, fldKodDepot, fldQMotion, fldOperator, fldSMotion, fldNote FROM " & _
            "tblMotionOutlay"
        Me.OleDbSelectCommand7.Connection = Me.odc
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = resources.GetString("OleDbUpdateCommand6.CommandText")
        Me.OleDbUpdateCommand6.Connection = Me.odc
        Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodMotion", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodMotion"), _
            New System.Data.OleDb.OleDbParameter("fldKodArrivalOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodArrivalOutlay"), _
            New System.Data.OleDb.OleDbParameter("fldDateMotion", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateMotion"), _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"), _
            New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople"), _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice"), _
            New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot"), _
            New System.Data.OleDb.OleDbParameter("fldQMotion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldQMotion", System.Data.DataRowVersion.Current, Nothing), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldSMotion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldSMotion", System.Data.DataRowVersion.Current, Nothing), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodMotion", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDateMotion", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDateMotion1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodArrivalOutlay", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodArrivalOutlay", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodArrivalOutlay1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodArrivalOutlay", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDepot1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldQMotion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldQMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldQMotion1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldQMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldSMotion", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldSMotion", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldSMotion1", System.Data.OleDb.OleDbType.[Double], 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "fldSMotion", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Ds_DevicePlaceMotion1
        '
        Me.Ds_DevicePlaceMotion1.DataSetName = "ds_DevicePlaceMotion"
        Me.Ds_DevicePlaceMotion1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_DevicePlaceMotion1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'sdaProgramms
        '
        Me.sdaProgramms.DeleteCommand = Me.OleDbDeleteCommand7
        Me.sdaProgramms.InsertCommand = Me.OleDbInsertCommand7
        Me.sdaProgramms.SelectCommand = Me.OleDbSelectCommand8
        Me.sdaProgramms.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblProgramms", New System.Data.Common.DataColumnMapping() { _
            New System.Data.Common.DataColumnMapping("fldKodProg", "fldKodProg"), _
            New System.Data.Common.DataColumnMapping("fldDateSetup", "fldDateSetup"), _
            New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), _
            New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), _
            New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace")})})
        Me.sdaProgramms.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = resources.GetString("OleDbDeleteCommand7.CommandText")
        Me.OleDbDeleteCommand7.Connection = Me.odc
        Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodProg", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodProg", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateSetup", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateSetup", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO tblProgramms(fldKodProg, fldDateSetup, fldOperator, fldNote, fldKodPl" & _
            "ace) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.odc
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodProg", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodProg"), _
            New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")})
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT fldKodProg, fldDateSetup, fldOperator, fldNote, fldKodPlace FROM tblProgra" & _
            "mms WHERE (fldKodPlace = ?)"
        Me.OleDbSelectCommand8.Connection = Me.odc
        Me.OleDbSelectCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")})
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = resources.GetString("OleDbUpdateCommand7.CommandText")
        Me.OleDbUpdateCommand7.Connection = Me.odc
        Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodProg", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodProg"), _
            New System.Data.OleDb.OleDbParameter("fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, "fldDateSetup"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace"), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodProg", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodProg", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDateSetup", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateSetup", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldDateSetup1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDateSetup", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)})
        '
        'Ds_ProgrammsPlace1
        '
        Me.Ds_ProgrammsPlace1.DataSetName = "ds_ProgrammsPlace"
        Me.Ds_ProgrammsPlace1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_ProgrammsPlace1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'sdaHistory
        '
        Me.sdaHistory.DeleteCommand = Me.OleDbDeleteCommand8
        Me.sdaHistory.InsertCommand = Me.OleDbInsertCommand8
        Me.sdaHistory.SelectCommand = Me.OleDbSelectCommand9
        Me.sdaHistory.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "tblHistoryService", New System.Data.Common.DataColumnMapping() { _
            New System.Data.Common.DataColumnMapping("fldKodHistory", "fldKodHistory"), _
            New System.Data.Common.DataColumnMapping("fldD1", "fldD1"), _
            New System.Data.Common.DataColumnMapping("fldD2", "fldD2"), _
            New System.Data.Common.DataColumnMapping("fldKodService", "fldKodService"), _
            New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator"), _
            New System.Data.Common.DataColumnMapping("fldNote", "fldNote"), _
            New System.Data.Common.DataColumnMapping("fldHar", "fldHar"), _
            New System.Data.Common.DataColumnMapping("fldKodDevice", "fldKodDevice")})})
        Me.sdaHistory.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = resources.GetString("OleDbDeleteCommand8.CommandText")
        Me.OleDbDeleteCommand8.Connection = Me.odc
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("Original_fldKodHistory", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodHistory", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldD1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD1", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldD11", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD1", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldD2", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD2", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldD21", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldD2", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldKodService1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodService", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing), _
            New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)})
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO tblHistoryService(fldKodHistory, fldD1, fldD2, fldKodService, fldOpera" & _
            "tor, fldNote, fldHar, fldKodDevice) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.odc
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodHistory", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodHistory"), _
            New System.Data.OleDb.OleDbParameter("fldD1", System.Data.OleDb.OleDbType.DBDate, 0, "fldD1"), _
            New System.Data.OleDb.OleDbParameter("fldD2", System.Data.OleDb.OleDbType.DBDate, 0, "fldD2"), _
            New System.Data.OleDb.OleDbParameter("fldKodService", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodService"), _
            New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator"), _
            New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote"), _
            New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 250, "fldHar"), _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT fldKodHistory, fldD1, fldD2, fldKodService, fldOperator, fldNote, fldHar, " & _
            "fldKodDevice FROM tblHistoryService WHERE (fldKodDevice = ?)"
        Me.OleDbSelectCommand9.Connection = Me.odc
        Me.OleDbSelectCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() { _
            New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")})
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = resources.GetString("OleDbUpdateCommand8.CommandText")
        Me.OleDbUpdateCommand8.Connection = Me.odc
    End Sub

End Class

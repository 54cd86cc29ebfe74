Partial Public Class frmDevicePeople
    Inherits Computers_Keeper.parent
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDevicePeople))
        Dim OleDbParameter13 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodMove", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodMove", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter14 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter15 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter16 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter17 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter18 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter19 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDepot1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter20 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter21 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter22 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDevice11", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter23 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDevice12", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter24 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter25 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter26 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter27 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter28 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter29 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter30 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter31 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter32 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter33 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter34 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter35 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter36 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter37 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodState1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter38 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter39 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter40 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter41 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter42 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodMove", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodMove")
        Dim OleDbParameter43 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot")
        Dim OleDbParameter44 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")
        Dim OleDbParameter45 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")
        Dim OleDbParameter46 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm")
        Dim OleDbParameter47 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop")
        Dim OleDbParameter48 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite")
        Dim OleDbParameter49 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDatePlacing")
        Dim OleDbParameter50 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodState")
        Dim OleDbParameter51 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing")
        Dim OleDbParameter52 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlacing")
        Dim OleDbParameter53 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")
        Dim OleDbParameter54 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator")
        Dim OleDbParameter55 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")
        Dim OleDbParameter56 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldTypeMove", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "fldTypeMove", System.Data.DataRowVersion.Current, Nothing)
        Dim OleDbParameter57 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice1")
        Dim OleDbParameter58 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")
        Dim OleDbParameter59 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodMove", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodMove")
        Dim OleDbParameter60 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDepot")
        Dim OleDbParameter61 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")
        Dim OleDbParameter62 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")
        Dim OleDbParameter63 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm")
        Dim OleDbParameter64 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop")
        Dim OleDbParameter65 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite")
        Dim OleDbParameter66 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldDatePlacing")
        Dim OleDbParameter67 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodState")
        Dim OleDbParameter68 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, "fldFioPlacing")
        Dim OleDbParameter69 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlacing")
        Dim OleDbParameter70 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice")
        Dim OleDbParameter71 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator")
        Dim OleDbParameter72 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")
        Dim OleDbParameter73 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldTypeMove", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "fldTypeMove", System.Data.DataRowVersion.Current, Nothing)
        Dim OleDbParameter74 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDevice1")
        Dim OleDbParameter75 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodMove", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodMove", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter76 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter77 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldDatePlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldDatePlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter78 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter79 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldFioPlacing1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldFioPlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter80 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDepot", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter81 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDepot1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDepot", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter82 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter83 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDevice1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter84 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDevice11", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter85 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDevice12", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice1", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter86 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter87 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter88 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter89 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter90 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter91 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter92 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter93 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlacing1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlacing", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter94 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter95 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter96 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter97 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter98 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodState", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter99 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodState1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodState", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter100 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter101 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter102 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter103 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim DataColumnMapping37 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodPlace", "fldKodPlace")
        Dim DataColumnMapping38 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodFirm", "fldKodFirm")
        Dim DataColumnMapping39 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodShop", "fldKodShop")
        Dim DataColumnMapping40 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodSite", "fldKodSite")
        Dim DataColumnMapping41 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodPeople", "fldKodPeople")
        Dim DataColumnMapping42 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldName", "fldName")
        Dim DataColumnMapping43 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldNetName", "fldNetName")
        Dim DataColumnMapping44 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain")
        Dim DataColumnMapping45 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator")
        Dim DataColumnMapping46 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldNote", "fldNote")
        Dim DataColumnMapping47 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldHar", "fldHar")
        Dim DataColumnMapping48 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldAdr", "fldAdr")
        Dim DataTableMapping24 As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping("Table", "tblSprPlace", New System.Data.Common.DataColumnMapping() {DataColumnMapping37, DataColumnMapping38, DataColumnMapping39, DataColumnMapping40, DataColumnMapping41, DataColumnMapping42, DataColumnMapping43, DataColumnMapping44, DataColumnMapping45, DataColumnMapping46, DataColumnMapping47, DataColumnMapping48})
        Dim OleDbParameter104 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter105 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter106 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter107 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter108 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter109 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter110 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter111 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter112 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter113 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter114 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter115 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter116 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter117 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter118 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter119 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter120 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter121 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter122 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter123 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter124 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter125 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter126 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter127 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")
        Dim OleDbParameter128 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm")
        Dim OleDbParameter129 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop")
        Dim OleDbParameter130 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite")
        Dim OleDbParameter131 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")
        Dim OleDbParameter132 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName")
        Dim OleDbParameter133 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNetName")
        Dim OleDbParameter134 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain")
        Dim OleDbParameter135 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator")
        Dim OleDbParameter136 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")
        Dim OleDbParameter137 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, "fldHar")
        Dim OleDbParameter138 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, "fldAdr")
        Dim OleDbParameter139 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")
        Dim OleDbParameter140 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPlace")
        Dim OleDbParameter141 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodFirm")
        Dim OleDbParameter142 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodShop")
        Dim OleDbParameter143 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodSite")
        Dim OleDbParameter144 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodPeople")
        Dim OleDbParameter145 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 40, "fldName")
        Dim OleDbParameter146 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldNetName")
        Dim OleDbParameter147 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain")
        Dim OleDbParameter148 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator")
        Dim OleDbParameter149 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")
        Dim OleDbParameter150 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, "fldHar")
        Dim OleDbParameter151 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, "fldAdr")
        Dim OleDbParameter152 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPlace", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPlace", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter153 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldAdr", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter154 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldAdr1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdr", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter155 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldHar", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter156 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldHar1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldHar", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter157 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter158 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDomain1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter159 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodFirm", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter160 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodFirm1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodFirm", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter161 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter162 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodPeople1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodPeople", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter163 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodShop", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter164 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodShop1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodShop", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter165 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodSite", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter166 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodSite1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodSite", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter167 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter168 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 40, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter169 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNetName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter170 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNetName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNetName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter171 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter172 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter173 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter174 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim DataColumnMapping49 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldKodDomain", "fldKodDomain")
        Dim DataColumnMapping50 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldName", "fldName")
        Dim DataColumnMapping51 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldAdmName", "fldAdmName")
        Dim DataColumnMapping52 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldContr", "fldContr")
        Dim DataColumnMapping53 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldOperator", "fldOperator")
        Dim DataColumnMapping54 As System.Data.Common.DataColumnMapping = New System.Data.Common.DataColumnMapping("fldNote", "fldNote")
        Dim DataTableMapping25 As System.Data.Common.DataTableMapping = New System.Data.Common.DataTableMapping("Table", "tblDomain", New System.Data.Common.DataColumnMapping() {DataColumnMapping49, DataColumnMapping50, DataColumnMapping51, DataColumnMapping52, DataColumnMapping53, DataColumnMapping54})
        Dim OleDbParameter175 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter176 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter177 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldAdmName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter178 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter179 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldContr1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter180 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter181 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter182 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter183 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter184 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter185 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter186 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain")
        Dim OleDbParameter187 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName")
        Dim OleDbParameter188 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldAdmName")
        Dim OleDbParameter189 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, "fldContr")
        Dim OleDbParameter190 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator")
        Dim OleDbParameter191 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")
        Dim OleDbParameter192 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain")
        Dim OleDbParameter193 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, "fldKodDomain")
        Dim OleDbParameter194 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldName")
        Dim OleDbParameter195 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, "fldAdmName")
        Dim OleDbParameter196 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, "fldContr")
        Dim OleDbParameter197 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, "fldOperator")
        Dim OleDbParameter198 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, "fldNote")
        Dim OleDbParameter199 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldKodDomain", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDomain", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter200 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldAdmName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter201 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldAdmName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldAdmName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter202 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldContr", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter203 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldContr1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldContr", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter204 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldName", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter205 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldName1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldName", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter206 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter207 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldNote1", System.Data.OleDb.OleDbType.VarWChar, 250, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldNote", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter208 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter209 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("Original_fldOperator1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldOperator", System.Data.DataRowVersion.Original, Nothing)
        Dim OleDbParameter210 As System.Data.OleDb.OleDbParameter = New System.Data.OleDb.OleDbParameter("fldKodDevice", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "fldKodDevice", System.Data.DataRowVersion.Original, Nothing)
        Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter13, OleDbParameter14, OleDbParameter15, OleDbParameter16, OleDbParameter17, OleDbParameter18, OleDbParameter19, OleDbParameter20, OleDbParameter21, OleDbParameter22, OleDbParameter23, OleDbParameter24, OleDbParameter25, OleDbParameter26, OleDbParameter27, OleDbParameter28, OleDbParameter29, OleDbParameter30, OleDbParameter31, OleDbParameter32, OleDbParameter33, OleDbParameter34, OleDbParameter35, OleDbParameter36, OleDbParameter37, OleDbParameter38, OleDbParameter39, OleDbParameter40, OleDbParameter41})
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = resources.GetString("OleDbInsertCommand8.CommandText")
        Me.OleDbInsertCommand8.Connection = Me.odc
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter42, OleDbParameter43, OleDbParameter44, OleDbParameter45, OleDbParameter46, OleDbParameter47, OleDbParameter48, OleDbParameter49, OleDbParameter50, OleDbParameter51, OleDbParameter52, OleDbParameter53, OleDbParameter54, OleDbParameter55, OleDbParameter56, OleDbParameter57})
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = resources.GetString("OleDbSelectCommand9.CommandText")
        Me.OleDbSelectCommand9.Connection = Me.odc
        Me.OleDbSelectCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter58})
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = resources.GetString("OleDbUpdateCommand8.CommandText")
        Me.OleDbUpdateCommand8.Connection = Me.odc
        Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter59, OleDbParameter60, OleDbParameter61, OleDbParameter62, OleDbParameter63, OleDbParameter64, OleDbParameter65, OleDbParameter66, OleDbParameter67, OleDbParameter68, OleDbParameter69, OleDbParameter70, OleDbParameter71, OleDbParameter72, OleDbParameter73, OleDbParameter74, OleDbParameter75, OleDbParameter76, OleDbParameter77, OleDbParameter78, OleDbParameter79, OleDbParameter80, OleDbParameter81, OleDbParameter82, OleDbParameter83, OleDbParameter84, OleDbParameter85, OleDbParameter86, OleDbParameter87, OleDbParameter88, OleDbParameter89, OleDbParameter90, OleDbParameter91, OleDbParameter92, OleDbParameter93, OleDbParameter94, OleDbParameter95, OleDbParameter96, OleDbParameter97, OleDbParameter98, OleDbParameter99, OleDbParameter100, OleDbParameter101, OleDbParameter102, OleDbParameter103})
        '
        'Ds_HistoryMovePeople1
        '
        Me.Ds_HistoryMovePeople1.DataSetName = "ds_HistoryMovePeople"
        Me.Ds_HistoryMovePeople1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_HistoryMovePeople1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnPlace
        '
        Me.btnPlace.Image = CType(resources.GetObject("btnPlace.Image"), System.Drawing.Image)
        Me.btnPlace.Location = New System.Drawing.Point(368, 24)
        Me.btnPlace.Name = "btnPlace"
        Me.btnPlace.Size = New System.Drawing.Size(24, 24)
        Me.btnPlace.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.btnPlace, "Данные по рабочему месту")
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(24, 172)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.Button1, "Развернуть дерево")
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(64, 172)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 24)
        Me.Button2.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button2, "Свернуть дерево")
        '
        'sdaPlace
        '
        Me.sdaPlace.DeleteCommand = Me.OleDbDeleteCommand9
        Me.sdaPlace.InsertCommand = Me.OleDbInsertCommand9
        Me.sdaPlace.SelectCommand = Me.OleDbSelectCommand10
        Me.sdaPlace.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {DataTableMapping24})
        Me.sdaPlace.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = resources.GetString("OleDbDeleteCommand9.CommandText")
        Me.OleDbDeleteCommand9.Connection = Me.odc
        Me.OleDbDeleteCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter104, OleDbParameter105, OleDbParameter106, OleDbParameter107, OleDbParameter108, OleDbParameter109, OleDbParameter110, OleDbParameter111, OleDbParameter112, OleDbParameter113, OleDbParameter114, OleDbParameter115, OleDbParameter116, OleDbParameter117, OleDbParameter118, OleDbParameter119, OleDbParameter120, OleDbParameter121, OleDbParameter122, OleDbParameter123, OleDbParameter124, OleDbParameter125, OleDbParameter126})
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = resources.GetString("OleDbInsertCommand9.CommandText")
        Me.OleDbInsertCommand9.Connection = Me.odc
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter127, OleDbParameter128, OleDbParameter129, OleDbParameter130, OleDbParameter131, OleDbParameter132, OleDbParameter133, OleDbParameter134, OleDbParameter135, OleDbParameter136, OleDbParameter137, OleDbParameter138})
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT fldKodPlace, fldKodFirm, fldKodShop, fldKodSite, fldKodPeople, fldName, fldNetName, fldKodDomain, fldOperator, fldNote, fldHar, fldAdr FROM tblSprPlace WHERE (fldKodPlace = ?)"
        Me.OleDbSelectCommand10.Connection = Me.odc
        Me.OleDbSelectCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter139})
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = resources.GetString("OleDbUpdateCommand9.CommandText")
        Me.OleDbUpdateCommand9.Connection = Me.odc
        Me.OleDbUpdateCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter140, OleDbParameter141, OleDbParameter142, OleDbParameter143, OleDbParameter144, OleDbParameter145, OleDbParameter146, OleDbParameter147, OleDbParameter148, OleDbParameter149, OleDbParameter150, OleDbParameter151, OleDbParameter152, OleDbParameter153, OleDbParameter154, OleDbParameter155, OleDbParameter156, OleDbParameter157, OleDbParameter158, OleDbParameter159, OleDbParameter160, OleDbParameter161, OleDbParameter162, OleDbParameter163, OleDbParameter164, OleDbParameter165, OleDbParameter166, OleDbParameter167, OleDbParameter168, OleDbParameter169, OleDbParameter170, OleDbParameter171, OleDbParameter172, OleDbParameter173, OleDbParameter174})
        '
        'sdaDomain
        '
        Me.sdaDomain.DeleteCommand = Me.OleDbDeleteCommand10
        Me.sdaDomain.InsertCommand = Me.OleDbInsertCommand10
        Me.sdaDomain.SelectCommand = Me.OleDbSelectCommand11
        Me.sdaDomain.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {DataTableMapping25})
        Me.sdaDomain.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = resources.GetString("OleDbDeleteCommand10.CommandText")
        Me.OleDbDeleteCommand10.Connection = Me.odc
        Me.OleDbDeleteCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter175, OleDbParameter176, OleDbParameter177, OleDbParameter178, OleDbParameter179, OleDbParameter180, OleDbParameter181, OleDbParameter182, OleDbParameter183, OleDbParameter184, OleDbParameter185})
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO tblDomain(fldKodDomain, fldName, fldAdmName, fldContr, fldOperator, fldNote) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.odc
        Me.OleDbInsertCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter186, OleDbParameter187, OleDbParameter188, OleDbParameter189, OleDbParameter190, OleDbParameter191})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT fldKodDomain, fldName, fldAdmName, fldContr, fldOperator, fldNote FROM tblDomain WHERE (fldKodDomain = ?)"
        Me.OleDbSelectCommand11.Connection = Me.odc
        Me.OleDbSelectCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter192})
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = resources.GetString("OleDbUpdateCommand10.CommandText")
        Me.OleDbUpdateCommand10.Connection = Me.odc
        Me.OleDbUpdateCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter193, OleDbParameter194, OleDbParameter195, OleDbParameter196, OleDbParameter197, OleDbParameter198, OleDbParameter199, OleDbParameter200, OleDbParameter201, OleDbParameter202, OleDbParameter203, OleDbParameter204, OleDbParameter205, OleDbParameter206, OleDbParameter207, OleDbParameter208, OleDbParameter209})
        '
        'Ds_SeleDomainPeople1
        '
        Me.Ds_SeleDomainPeople1.DataSetName = "ds_SeleDomainPeople"
        Me.Ds_SeleDomainPeople1.Locale = New System.Globalization.CultureInfo("ru-RU")
        Me.Ds_SeleDomainPeople1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'trv1
        '
        Me.trv1.ContextMenu = Me.ContextMenu2
        Me.trv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.Location = New System.Drawing.Point(3, 16)
        Me.trv1.Name = "trv1"
        Me.trv1.Size = New System.Drawing.Size(346, 400)
        Me.trv1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.btnPlace)
        Me.GroupBox1.Controls.Add(Me.txtTn)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtPhone)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtDol)
        Me.GroupBox1.Controls.Add(Me.txtNetName)
        Me.GroupBox1.Controls.Add(Me.txtAdr)
        Me.GroupBox1.Controls.Add(Me.txtFio)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtNote)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(352, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(408, 200)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "  Просмотр данных "
        '
        'txtTn
        '
        Me.txtTn.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtTn.Location = New System.Drawing.Point(8, 64)
        Me.txtTn.Name = "txtTn"
        Me.txtTn.ReadOnly = True
        Me.txtTn.Size = New System.Drawing.Size(72, 20)
        Me.txtTn.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Таб номер"
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtPhone.Location = New System.Drawing.Point(88, 64)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(128, 20)
        Me.txtPhone.TabIndex = 23
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(128, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Телефон"
        '
        'txtDol
        '
        Me.txtDol.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtDol.Location = New System.Drawing.Point(8, 144)
        Me.txtDol.Name = "txtDol"
        Me.txtDol.ReadOnly = True
        Me.txtDol.Size = New System.Drawing.Size(208, 20)
        Me.txtDol.TabIndex = 25
        '
        'txtNetName
        '
        Me.txtNetName.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtNetName.Location = New System.Drawing.Point(8, 104)
        Me.txtNetName.Name = "txtNetName"
        Me.txtNetName.ReadOnly = True
        Me.txtNetName.Size = New System.Drawing.Size(208, 20)
        Me.txtNetName.TabIndex = 24
        '
        'txtAdr
        '
        Me.txtAdr.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtAdr.Location = New System.Drawing.Point(224, 24)
        Me.txtAdr.Name = "txtAdr"
        Me.txtAdr.ReadOnly = True
        Me.txtAdr.Size = New System.Drawing.Size(136, 20)
        Me.txtAdr.TabIndex = 21
        '
        'txtFio
        '
        Me.txtFio.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtFio.Location = New System.Drawing.Point(8, 24)
        Me.txtFio.Name = "txtFio"
        Me.txtFio.ReadOnly = True
        Me.txtFio.Size = New System.Drawing.Size(208, 20)
        Me.txtFio.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Должность"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Сетевое имя"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(224, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Расположение"
        '
        'txtNote
        '
        Me.txtNote.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtNote.Location = New System.Drawing.Point(224, 64)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ReadOnly = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(176, 104)
        Me.txtNote.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(224, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Примечание"
        '
        'trv2
        '
        Me.trv2.ContextMenu = Me.ContextMenu1
        Me.trv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.Location = New System.Drawing.Point(352, 200)
        Me.trv2.Name = "trv2"
        Me.trv2.Size = New System.Drawing.Size(408, 219)
        Me.trv2.TabIndex = 4
        '
        'del
        '
        Me.del.CommandText = "DELETE FROM tblMotionOutlay WHERE (fldKodDevice = ?)"
        Me.del.Connection = Me.odc
        Me.del.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {OleDbParameter210})
        '
        'sdaProgramms
        '
        Me.sdaProgramms.DeleteCommand = Me.OleDbDeleteCommand11
        Me.sdaProgramms.InsertCommand = Me.OleDbInsertCommand11
        Me.sdaProgramms.SelectCommand = Me.OleDbSelectCommand12

    End Sub

End Class

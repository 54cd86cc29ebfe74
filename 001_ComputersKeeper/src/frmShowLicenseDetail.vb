' Shows one software license record read-only: at construction it reads the license joined to its
' lookup tables and copies the first row into the form's controls. The license key is taken from
' the shared strKodLicense when the form is created and built into the WHERE clause of the query.
' Loading happens only when GlobAccess grants the first flag for tblLicense, and the data source
' is OleDb or SqlClient depending on TypeOfVersion.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmShowLicenseDetail
    Inherits parent
    ''' <summary>
    ''' Copies the shared key once, so later changes to strKodLicense do not affect an open form.
    ''' Field initializers run in declaration order, so sAnd below reads the value set here.
    ''' </summary>
    Dim strKodLicenseF As String = strKodLicense
    Dim ds As New DataSet
    Dim c As OleDb.OleDbConnection
    Dim da As OleDb.OleDbDataAdapter
    Dim cSQL As SqlConnection
    Dim daSQL As SqlDataAdapter
    ''' <summary>
    ''' Each lookup table's name column gets its own alias, such as fldNameFirm and fldNameFirm1, so
    ''' init_comp can read them from the single joined row.
    ''' </summary>
    Dim sF As String = "tblLicense.*, tblSprFirm1.fldName AS fldNameFirm1, tblSprSupplier.fldName AS fldNameSupplier, tblSprDop.fldNameDop AS fldNameDop , tblTypeProgram.fldName AS fldNameType, tblSprPlacing.fldName as fldNamePlacing, tblSprCorp.fldName AS fldNameCorp, tblSprState.fldName AS fldNameState, tblSprFirm.fldName AS fldNameFirm, tblSprLiquidate.fldName AS fldNameLiquidate "
    Dim sFrom As String = " tblLicense, tblSprSupplier, tblSprDop, tblTypeProgram, tblSprPlacing, tblSprCorp, tblSprState, tblSprFirm, tblSprLiquidate, tblSprFirm1 "
    ''' <summary>
    ''' These conditions act as inner joins: a license with no match in any one lookup table returns
    ''' no row and the form stays blank. Single quotes in the key are doubled, so O'Neil becomes
    ''' 'O''Neil'.
    ''' </summary>
    Dim sAnd As String = "tblLicense.fldKodSupplier=tblSprSupplier.fldKodSupplier AND tblLicense.fldKodTypeProgram=tblTypeProgram.fldKodTypeProgram  AND tblLicense.fldKodAdd=tblSprDop.fldKodAdd AND tblLicense.fldKodPlacing=tblSprPlacing.fldKodPlacing  AND tblLicense.fldKodCorp=tblSprCorp.fldKodCorp AND tblLicense.fldKodFirm1=tblSprFirm1.fldKodFirm1  AND tblLicense.fldKodState=tblSprState.fldKodState AND tblLicense.fldKodFirm=tblSprFirm.fldKodFirm  AND tblLicense.fldKodLiquidate=tblSprLiquidate.fldKodLiquidate  AND tblLicense.fldKodLicense='" & Replace(strKodLicenseF, "'", "''") & "' "
    ''' <summary>
    ''' Four flags, which GlobAccess replaces as a whole. Only element 0 is read here, and it gates
    ''' the entire load.
    ''' </summary>
    Dim ArrGlF1(3) As Boolean

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because it writes into controls that the designer code
        ' creates.
        init_comp()
    End Sub

    Sub init_comp()
        ArrGlF1 = GlobAccess("tblLicense")
        If ArrGlF1(0) = True Then
            ' "0" selects OleDb with S_Con and "1" selects SqlClient with S_Con1. Both use the
            ' same SQL text and fill the same DataSet table name.
            If TypeOfVersion = "0" Then
                c = New OleDb.OleDbConnection(S_Con)
                da = New OleDb.OleDbDataAdapter("SELECT " & sF & " FROM " & sFrom & " WHERE " & sAnd, c)
                da.Fill(ds, "tblLicense")
            End If
            If TypeOfVersion = "1" Then
                cSQL = New SqlConnection(S_Con1)
                daSQL = New SqlDataAdapter("SELECT " & sF & " FROM " & sFrom & " WHERE " & sAnd, cSQL)
                daSQL.Fill(ds, "tblLicense")
            End If

            ' Only the first row is shown. With zero rows the controls keep their designer values.
            If ds.Tables("tblLicense").Rows.Count > 0 Then
                Dim DR As DataRow
                DR = ds.Tables("tblLicense").Rows(0)
                ' CDate converts the stored value and ToShortDateString formats it using the
                ' current culture.
                txtDateR.Text = CDate(DR("fldDateR")).ToShortDateString
                txtDateKey.Text = CDate(DR("fldDateKey")).ToShortDateString
                txtNameL.Text = loadText(DR, "fldNameL")
                txtKeyL.Text = loadText(DR, "fldKeyL")
                txtNameP.Text = loadText(DR, "fldNameP")
                txtDateLicense.Text = CDate(DR("fldDateLicense")).ToShortDateString
                txtInvNom.Text = loadText(DR, "fldInvNom")
                txtDatePlacing.Text = CDate(DR("fldDatePlacing")).ToShortDateString
                txtNLicense.Text = loadText(DR, "fldNLicense")
                txtBuyVer.Text = loadText(DR, "fldBuyVer")
                txtQ.Text = loadText(DR, "fldQ")
                txtCurVer.Text = loadText(DR, "fldCurVer")
                txtQUsers.Text = loadText(DR, "fldQUsers")
                ' The check boxes take the row's values directly, with no loadText conversion.
                checkAct.Checked = DR("fldAct")
                checkHasp.Checked = DR("fldHasp")
                checkBindHard.Checked = DR("fldBindHard")
                txtType.Text = loadText(DR, "fldNameType")
                txtCorp.Text = loadText(DR, "fldNameCorp")
                txtBillNom.Text = loadText(DR, "fldBillNom")
                txtBillDate.Text = loadText(DR, "fldBillDate")
                txtSum.Text = loadInt(DR, "fldSum")
                txtSum1.Text = loadInt(DR, "fldSum1")
                txtPlacing.Text = loadText(DR, "fldNamePlacing")
                txtSupp.Text = loadText(DR, "fldNameSupplier")
                txtWayBillNom.Text = loadText(DR, "fldWayBillNom")
                txtWayBillDate.Text = loadText(DR, "fldWayBilldate")
                txtCourseU.Text = loadInt(DR, "fldCourseU")
                txtSumU.Text = loadInt(DR, "fldSumU")
                txtState.Text = loadText(DR, "fldNameState")
                txtFirm1.Text = loadText(DR, "fldNameFirm1")
                txtPayNom.Text = loadText(DR, "fldPayNom")
                txtPayDate.Text = loadText(DR, "fldPayDate")
                txtAdd.Text = loadText(DR, "fldNameDop")
                txtOName.Text = loadText(DR, "fldOName")
                txtONDog.Text = loadText(DR, "fldONDog")
                txtODateDog.Text = loadText(DR, "fldODateDog")
                txtOBillNom.Text = loadText(DR, "fldOBillNom")
                txtOBillDate.Text = DR("fldOBillDate")
                txtDLiquidate.Text = DR("fldLiquidate")
                txtNote.Text = loadText(DR, "fldNote")
                txtPayer.Text = loadText(DR, "fldNamePayer")
                txtLiquidate.Text = loadText(DR, "fldNameLiquidate")
                ' Tag keeps the raw person code for the lookup below. The value "xxx" marks a
                ' license with no responsible person.
                txtMol.Tag = DR("fldKodMol")
                If txtMol.Tag <> "xxx" Then
                    ' A second query through tblCommand1 resolves the code to a display name. An
                    ' empty result means no match, and the box is then cleared.
                    Dim s_c As String = tblCommand1("SELECT " & ret_NameSelectStrMol(" AS fldNameMol ") & " FROM tblSprPeopleS, tblSprMolPeople WHERE tblSprMolPeople.fldKodPeople=tblSprPeopleS.fldKodPeople AND tblSprMolPeople.fldKodMol='" & Replace(txtMol.Tag.ToString(), "'", "''") & "' ")
                    If s_c <> "" Then
                        txtMol.Text = s_c
                    Else
                        txtMol.Text = EmptyString
                    End If
                Else
                    txtMol.Text = EmptyString
                End If
            End If
        End If
    End Sub

End Class

' Opens a spreadsheet template on a named sheet, builds the field lists that show people and
' places as one comma-joined string, proposes the next inventory number, and defines the tree-node
' and window-menu classes. modifyXLT works either through Excel or through the UNO service
' manager, chosen by ToExcel, and reports every failure with a message box instead of throwing.
' The name and place builders read the module's E* flags, so the columns they add follow those
' settings. Two of the builders run the query through tblCommand1, and the others return the
' expression text for the caller to embed. MDev fills its fields from a DataRow in SetString and
' then builds its visible text in SetTxt, and MW ties a window-menu entry to a form.
Imports Computers_Keeper.Module_DB
Imports Computers_Keeper.Module_progress
Partial Module Module_main
#Region "Настройки при экспорте"
#End Region
    ''' <summary>
    ''' Sets the progress bar only when vis is False and a form was given, and Refresh repaints it
    ''' at once so the value shows during a long loop.
    ''' </summary>
    Private Sub addPgr(ByRef f As frmLine, ByVal k As Integer, ByVal vis As Boolean)
        If vis = False Then
            If Not (f Is Nothing) Then
                f.pgr.Value = k
                f.Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the template file nXLT from XLT_Dir for editing and brings the sheet nSheet forward.
    ''' Every error is shown in a message box and none leaves this method.
    ''' </summary>
    Public Sub modifyXLT(ByVal nXLT As String, ByVal nSheet As String)
        Dim oOOApp As Object
        Dim oInvDoc As Object
        Dim oTest As Object
        Dim R1 As Integer
        Dim R2 As Integer
        Dim C1 As Integer
        Dim C2 As Integer
        Dim nXLT_Dir As String
        Dim oXLT As String
        Dim oSheet As Object
        ' For example, XLT_Dir "C:\T" and nXLT "inv.xlt" give "C:\T\inv.xlt".
        nXLT_Dir = XLT_Dir + "\" + nXLT
        oXLT = nSheet
        oTest = Nothing
        oOOApp = Nothing
        Dim ext As String
        Dim olangExcelNoting As String
        Dim oEx1 As String
        Dim err1 As String
        Dim err2 As String
        Dim oPropertyValue(0) As Object
        Dim lastDir As String
        Dim x64 As Boolean = False
        Dim lastCulture As Globalization.CultureInfo = Nothing
        ext = ""
        olangExcelNoting = "Excel не найден."
        oEx1 = "При заполнении полей произошла ошибка."
        err1 = "Шаблон  не найден."
        err2 = "Поля базы данных не найдены."
        ' When Lang is "2" all four messages switch to English, and only the English "not found"
        ' text includes the template path.
        If Lang = "2" Then
            olangExcelNoting = "MS Excel is not found."
            oEx1 = "For want of filling of fields there was an error."
            err1 = "Template " + nXLT_Dir.Trim + " is not found."
            err2 = "Fields of database is not found."
        End If
        ' The culture is saved before anything can change it, so that the last line of this method
        ' can put it back.
        If ToExcel Then
            lastCulture = System.Threading.Thread.CurrentThread.CurrentCulture
        End If
        Try

            If ToExcel Then
                ' Late-bound COM creation, so a missing Excel or a missing UNO installation throws
                ' here and is reported by the outer Catch.
                oInvDoc = CreateObject("Excel.Application")
            Else
                oInvDoc = CreateObject("com.sun.star.ServiceManager")
                oTest = oInvDoc.CreateInstance("com.sun.star.frame.DeskTop")
            End If
            If Not (oInvDoc Is Nothing) Then
                If ToExcel Then
                    oInvDoc.Visible = True
                Else
                    oTest = oInvDoc.CreateInstance("com.sun.star.frame.Desktop")
                End If
                Try
                    Try
                        If ToExcel Then
                            oInvDoc.WorkBooks.Open(nXLT_Dir, Editable:=True)
                        Else
                            ' When the .xlt file is not on disk, the same path with ".ots" is
                            ' tried. Replace changes every ".xlt" in the path, so "C:\T\inv.xlt"
                            ' becomes "C:\T\inv.ots".
                            If Not System.IO.File.Exists(nXLT_Dir) Then
                                nXLT_Dir = nXLT_Dir.Replace(".xlt", ".ots")
                            End If
                            ' loadComponentFromUrl expects a URL rather than a file path, so the
                            ' path is first converted by FileNameToURL.
                            ext = FileNameToURL(nXLT_Dir)
                            ' The one load argument, Overwrite=True, travels in a one-element
                            ' array. "_blank" opens the document in a new frame, and 0 means no
                            ' frame-search flags.
                            oPropertyValue(0) = MakePropertyValue("Overwrite", True)
                            oOOApp = oTest.loadComponentFromUrl(ext, "_blank", 0, oPropertyValue)
                        End If
                    Catch ex As Exception
                        ' Excel gets a second attempt under the en-US culture. x64 is set before
                        ' that retry, so the culture is restored even if the retry fails.
                        If ToExcel Then
                            Try
                                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
                                x64 = True
                                oInvDoc.WorkBooks.Open(nXLT_Dir, Editable:=True)
                            Catch ex1 As Exception
                                MsgBox(ex1.Message)
                                MsgBox(err1, MsgBoxStyle.Critical)
                            End Try
                        End If
                    End Try
                    ' The sheet is handled in its own Try, so a missing sheet shows only the
                    ' exception text and not the "template not found" message.
                    Try
                        If ToExcel Then
                            oInvDoc.Sheets(oXLT.Trim).Visible = True
                            oInvDoc.Sheets(oXLT.Trim).select()
                        Else
                            ' getByName throws when the document has no sheet with that trimmed
                            ' name, and the Catch below reports it.
                            oSheet = oOOApp.getSheets().getByname(oXLT.Trim)
                        End If
                    Catch ex1 As Exception
                        MsgBox(ex1.Message)
                    End Try
                Catch ex As Exception
                    MsgBox(err1, MsgBoxStyle.Critical)
                End Try
                ' Only the COM reference is dropped here, followed by GC.Collect to release it.
                ' The workbook stays open in the visible Excel window for the user.
                If ToExcel Then
                    ReleaseComObject(oInvDoc)
                    oInvDoc = Nothing
                    GC.Collect()
                Else
                    oSheet = Nothing
                    oOOApp = Nothing
                    oTest = Nothing
                    oInvDoc = Nothing
                End If
            Else

                MsgBox(olangExcelNoting, MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(olangExcelNoting, MsgBoxStyle.Critical)
        End Try
        ' The culture is restored only when the en-US retry path changed it.
        If x64 Then System.Threading.Thread.CurrentThread.CurrentCulture = lastCulture
    End Sub
    ''' <summary>
    ''' Builds an expression that joins tblSprPeople.fldFio with each enabled field, runs "select "
    ''' + expression + sc through tblCommand1, and returns the trimmed result. sc must supply the
    ''' rest of the query, starting with its own leading space. With EPeopleTn and EPeopleDol set,
    ''' the expression is "tblSprPeople.fldFio+', '+tblSprPeople.fldTn+', '+tblSprPeople.fldDol".
    ''' Fields are always appended in the order Tn, Dol, Adr, Phone, Sot, Email, NetName.
    ''' </summary>
    Public Function ret_NameSelect(ByVal sc As String) As String
        Dim nst As String
        Dim st As String
        Dim x As Integer
        Dim cx As String
        nst = "tblSprPeople.fldFio"
        st = ""
        ' The separator is SQL string concatenation with a literal comma and space, so the
        ' database returns one text column per row.
        cx = "+', '+"
        If EPeopleTn Then
            nst = nst + cx + "tblSprPeople.fldTn"
        End If
        If EPeopleDol Then
            nst = nst + cx + "tblSprPeople.fldDol"
        End If
        If EPeopleAdr Then
            nst = nst + cx + "tblSprPeople.fldAdr"
        End If
        If EPeoplePhone Then
            nst = nst + cx + "tblSprPeople.fldPhone"
        End If
        If EPeopleSot Then
            nst = nst + cx + "tblSprPeople.fldSot"
        End If
        If EPeopleEmail Then
            nst = nst + cx + "tblSprPeople.fldEMailS"
        End If
        If EPeopleNetName Then
            nst = nst + cx + "tblSprPeople.fldNetName"
        End If
        ' An empty result from tblCommand1 is mapped to EmptyString, and any other result is
        ' trimmed.
        st = tblCommand1("select " + nst + sc)
        If st <> "" Then
            Return st.Trim
        Else
            Return EmptyString
        End If
    End Function
    ''' <summary>
    ''' Builds the same people expression as ret_NameSelect but does not run it. It returns the
    ''' expression with sc appended, so the caller can embed it in a larger query.
    ''' </summary>
    Public Function ret_NameSelectStr(ByVal sc As String) As String
        Dim nst As String
        Dim st As String
        Dim x As Integer
        Dim cx As String
        nst = "tblSprPeople.fldFio"
        st = ""
        cx = "+', '+"
        If EPeopleTn Then
            nst = nst + cx + "tblSprPeople.fldTn"
        End If
        If EPeopleDol Then
            nst = nst + cx + "tblSprPeople.fldDol"
        End If
        If EPeopleAdr Then
            nst = nst + cx + "tblSprPeople.fldAdr"
        End If
        If EPeoplePhone Then
            nst = nst + cx + "tblSprPeople.fldPhone"
        End If
        If EPeopleSot Then
            nst = nst + cx + "tblSprPeople.fldSot"
        End If
        If EPeopleEmail Then
            nst = nst + cx + "tblSprPeople.fldEMailS"
        End If
        If EPeopleNetName Then
            nst = nst + cx + "tblSprPeople.fldNetName"
        End If
        st = nst + sc

        If st <> "" Then
            Return st.Trim
        Else
            Return EmptyString
        End If
    End Function
    ''' <summary>
    ''' Same as ret_NameSelectStr, but every column is taken from tblSprPeopleS, so the caller's
    ''' query must provide a table or alias of that name.
    ''' </summary>
    Public Function ret_NameSelectStrMol(ByVal sc As String) As String
        Dim nst As String
        Dim st As String
        Dim x As Integer
        Dim cx As String
        nst = "tblSprPeopleS.fldFio"
        st = ""
        cx = "+', '+"
        If EPeopleTn Then
            nst = nst + cx + "tblSprPeopleS.fldTn"
        End If
        If EPeopleDol Then
            nst = nst + cx + "tblSprPeopleS.fldDol"
        End If
        If EPeopleAdr Then
            nst = nst + cx + "tblSprPeopleS.fldAdr"
        End If
        If EPeoplePhone Then
            nst = nst + cx + "tblSprPeopleS.fldPhone"
        End If
        If EPeopleSot Then
            nst = nst + cx + "tblSprPeopleS.fldSot"
        End If
        If EPeopleEmail Then
            nst = nst + cx + "tblSprPeopleS.fldEMailS"
        End If
        If EPeopleNetName Then
            nst = nst + cx + "tblSprPeopleS.fldNetName"
        End If
        st = nst + sc

        If st <> "" Then
            Return st.Trim
        Else
            Return EmptyString
        End If
    End Function
    ''' <summary>
    ''' Place counterpart of ret_NameSelect. It starts from fldName and appends Har, Adr, NetName,
    ''' PhoneP and EmailP in that order when their flags are set, then runs the query and trims the
    ''' result.
    ''' </summary>
    Public Function ret_NameSelectPlace(ByVal sc As String) As String
        Dim nst As String
        Dim st As String
        Dim x As Integer
        Dim cx As String
        nst = "tblSprPlace.fldName"
        st = ""
        cx = "+', '+"
        If EPlaceHar Then
            nst = nst + cx + "tblSprPlace.fldHar"
        End If
        If EPlaceAdr Then
            nst = nst + cx + "tblSprPlace.fldAdr"
        End If
        If EPlaceNetName Then
            nst = nst + cx + "tblSprPlace.fldNetName"
        End If
        If EPlacePhoneP Then
            nst = nst + cx + "tblSprPlace.fldPhoneP"
        End If
        If EPlaceEmailP Then
            nst = nst + cx + "tblSprPlace.fldEMailP"
        End If
        st = tblCommand1("select " + nst + sc)
        If st <> "" Then
            Return st.Trim
        Else
            Return EmptyString
        End If
    End Function
    ''' <summary>
    ''' Place expression with sc appended, returned without being run, for embedding in another
    ''' query.
    ''' </summary>
    Public Function ret_NameSelectPlaceStr(ByVal sc As String) As String
        Dim nst As String
        Dim st As String
        Dim x As Integer
        Dim cx As String
        nst = "tblSprPlace.fldName"
        st = ""
        cx = "+', '+"
        If EPlaceHar Then
            nst = nst + cx + "tblSprPlace.fldHar"
        End If
        If EPlaceAdr Then
            nst = nst + cx + "tblSprPlace.fldAdr"
        End If
        If EPlaceNetName Then
            nst = nst + cx + "tblSprPlace.fldNetName"
        End If
        If EPlacePhoneP Then
            nst = nst + cx + "tblSprPlace.fldPhoneP"
        End If
        If EPlaceEmailP Then
            nst = nst + cx + "tblSprPlace.fldEMailP"
        End If
        st = st + nst + sc
        If st <> "" Then
            Return st.Trim
        Else
            Return EmptyString
        End If
    End Function

    ''' <summary>
    ''' Returns the largest numeric inventory number in tblDevice plus one, or def when there is
    ''' none or it cannot be read. TypeOfVersion "0" uses the Jet/Access functions cdbl and
    ''' IsNumeric, and "1" uses the T-SQL forms CAST and IsNumeric()=1. Rows whose fldInvNom is not
    ''' numeric are ignored by both queries.
    ''' </summary>
    Public Function getInvNomNew(Optional ByVal def As String = "1") As String
        Dim MaxInv As String, NewInv As String
        MaxInv = EmptyString
        If TypeOfVersion = "0" Then
            Try
                ' A failing query does not propagate, because it falls back to def.
                MaxInv = tblCommand1("Select Max(cdbl(fldInvNom)) as MaxNom from tblDevice where IsNumeric(fldInvNom) ")
            Catch ex As Exception
                MaxInv = def
            End Try
        End If
        If TypeOfVersion = "1" Then
            Try
                MaxInv = tblCommand1("Select MAX(CAST(fldInvNom AS NUMERIC)) as MaxNom from tblDevice where IsNumeric(fldInvNom)=1 ")
            Catch ex As Exception
                MaxInv = def
            End Try

        End If
        ' A value that is empty, not numeric, or fails CDbl all end in def.
        If MaxInv <> "" Then
            If IsNumeric(MaxInv) Then
                Try
                    ' The Double is converted to text on assignment, so a maximum of "41" yields
                    ' "42".
                    NewInv = CDbl(MaxInv) + 1

                Catch ex As Exception
                    NewInv = def
                End Try
            Else
                NewInv = def
            End If
        Else
            NewInv = def

        End If
        NewInv = NewInv.Trim()
        ' When P_InvNumber is set, shorter numbers are left-padded with zeros to P_TNumber
        ' characters, so "42" with P_TNumber 6 becomes "000042". Longer numbers are left
        ' unchanged.
        If P_InvNumber Then
            If NewInv.Length < P_TNumber Then
                NewInv = NewInv.PadLeft(P_TNumber, "0"c)
            End If
        End If
        Return NewInv.ToString
    End Function
    ''' <summary>
    ''' A window-menu entry that remembers its form in f. sele brings that form forward and needs f
    ''' to be set first.
    ''' </summary>
    Public Class MW
        Inherits MenuItem
        Public f As Form
        Public Sub New()
            MyBase.New()
            f = Nothing
        End Sub
        Public Sub sele()
            f.Select()
        End Sub
        ''' <summary>
        ''' Mono shows a copy of the main menu, made by CloneMenu, while the active MDI child is
        ''' maximized or has a menu of its own: the copy of an entry is an MW for the same form.
        ''' </summary>
        Public Overrides Function CloneMenu() As MenuItem
            Dim c As New MW
            c.CloneMenu(Me)
            ' The base CloneMenu(Me) copies the menu properties but not the custom field, so f is
            ' copied by hand.
            c.f = f
            Return c
        End Function
        ''' <summary>
        ''' Mono makes that copy once per window, so when the copy's Окно opens its entries are made
        ''' again from WItem, with WItem's ticks.
        ''' </summary>
        Public Shared Sub fill(ByVal sender As Object, ByVal e As EventArgs)
            Dim w As MenuItem = CType(sender, MenuItem)
            ' WItem itself is skipped, because clearing it would empty the very list that the loop
            ' copies from.
            If w Is WItem Then Exit Sub
            w.MenuItems.Clear()
            For Each x As MenuItem In WItem.MenuItems
                ' Each entry is copied through its own CloneMenu, so MW entries keep their form
                ' link.
                w.MenuItems.Add(x.CloneMenu())
            Next
        End Sub
        ''' <summary>
        ''' Clears the tick on every entry under WItem.
        ''' </summary>
        Public Sub clearCheck()
            Dim x As MenuItem
            For Each x In WItem.MenuItems
                x.Checked = False
            Next
        End Sub
        ''' <summary>
        ''' Ticks the WItem entry whose form is the active MDI child and unticks all the others. It
        ''' does nothing when there is no main form or no active child. The loop variable is typed
        ''' MW, so any other kind of entry under WItem would cause an invalid cast.
        ''' </summary>
        Public Sub refrCheck()
            Dim x As MW
            If MainF IsNot Nothing AndAlso MainF.ActiveMdiChild IsNot Nothing Then
                For Each x In WItem.MenuItems
                    If x.f Is MainF.ActiveMdiChild Then
                        x.Checked = True
                    Else
                        x.Checked = False
                    End If

                Next
            End If
        End Sub
    End Class ' MW
    ''' <summary>
    ''' Turns a database value into a Boolean. DBNull and any value that fails the implicit
    ''' conversion both give False, and "True" or 1 give True.
    ''' </summary>
    Public Function loadBool(ByVal val As Object) As Boolean
        Dim gg As Boolean = False
        Try
            If val IsNot DBNull.Value Then
                gg = val
            End If
        Catch ex As Exception

        End Try

        Return gg
    End Function
    ''' <summary>
    ''' A tree node that carries device and program fields. Unset text fields hold s_Not and unset
    ''' codes hold "xxx". The P* fields and the tP and ttt links are separate values that default to
    ''' empty text, "xxx", 0 or Nothing.
    ''' </summary>
    Public Class MytreeNode
        Inherits TreeNode
        ''' <summary>
        ''' s_Not is shared, so changing it affects only nodes created afterwards.
        ''' </summary>
        Public Shared s_Not As String = "?"
        Public NameType As String
        Public NameModel As String
        Public NameCorp As String
        Public SerNom As String
        Public Note As String
        ''' <summary>
        ''' The image array has 1501 elements, indexed 0 to 1500.
        ''' </summary>
        Public image(1500) As Byte
        Public KodGr As String
        Public KodGr1 As String
        Public KodDevice As String
        Public Capacity As Double = 0
        Public NameProg As String
        Public Corp As String
        Public Key As String
        Public NoteProg As String
        Public DateSetup As String
        Public Pgr As Boolean
        Public PNameType As String = EmptyString
        Public PNameModel As String = EmptyString
        Public PNameCorp As String = EmptyString
        Public PSerNom As String = EmptyString
        Public PNote As String = EmptyString
        Public PKodDevice As String = "xxx"
        Public PCapacity As Double = 0
        Public tP As MDev = Nothing
        Public ttt As MDev = Nothing
        Public Kompl As Boolean = False
        Public Sub New()
            NameType = s_Not
            NameModel = s_Not
            SerNom = s_Not
            NameCorp = s_Not
            Note = s_Not
            KodGr = "xxx"
            KodGr1 = "xxx"
            KodDevice = "xxx"
            Capacity = 0
            NameProg = s_Not
            Corp = s_Not
            Key = s_Not
            NoteProg = s_Not
            DateSetup = s_Not
            Pgr = False
        End Sub
        ''' <summary>
        ''' Copies every custom field from t, but not the TreeNode text, tag or children. image, tP
        ''' and ttt are assigned by reference, so after the copy both nodes share the same byte
        ''' array and the same MDev objects.
        ''' </summary>
        Public Sub TrClone(ByVal t As MytreeNode)
            NameType = t.NameType
            NameModel = t.NameModel
            NameCorp = t.NameCorp
            SerNom = t.SerNom
            Note = t.Note
            image = t.image
            KodGr = t.KodGr
            KodGr1 = t.KodGr1
            KodDevice = t.KodDevice
            Capacity = t.Capacity
            NameProg = t.NameProg
            Corp = t.Corp
            Key = t.Key
            NoteProg = t.NoteProg
            DateSetup = t.DateSetup
            Pgr = t.Pgr
            PNameType = t.PNameType
            PNameModel = t.PNameModel
            PNameCorp = t.PNameCorp
            PSerNom = t.PSerNom
            PNote = t.PNote
            PKodDevice = t.PKodDevice
            PCapacity = t.PCapacity
            tP = t.tP
            ttt = t.ttt
            Kompl = t.Kompl
        End Sub
    End Class

    ''' <summary>
    ''' A tree node for one device. KodDevice "xxx" means no device is loaded. The SAddD* labels are
    ''' the fixed pieces that SetTxt places between values.
    ''' </summary>
    Public Class MDev
        Inherits TreeNode
        Public KodDevice As String = "xxx"
        Public SType As String = EmptyString
        Public SModel As String = EmptyString
        Public SSerNom As String = EmptyString
        Public SInvNom As String = EmptyString
        Public SBillDate As String = EmptyString
        Public SBillNom As String = EmptyString
        Public SPrice As String = EmptyString
        Public SDatePost As Date = Today
        Public SDatePlacing As Date = Today
        Public SNote As String = EmptyString
        Public SWayBillNom As String = EmptyString
        Public SWayBillDate As String = EmptyString
        Public SPayNom As String = EmptyString
        Public SPayDate As String = EmptyString
        Public SAddDx As String = ", "
        Public SAddD1 As String = " ( "
        Public SAddD2 As String = " ) "
        Public SAddDInv As String = " инв.№ "
        Public SAddDSer As String = " сер.№ "
        Public SAddDBill As String = " счёт.№ "
        Public SAddDDatePost As String = " пост. "
        Public SAddDDatePlacing As String = " уст. "
        Public SAddDWay As String = " накл.№ "
        Public SAddDPay As String = " плат.№ "
        Public SAddDPrice As String = " цена "
        Public SHistoryMove As Boolean = False
        Public SKompl As Boolean = False
        Public SRas As Boolean = False
        Public SFioPlacing As String = EmptyString
        Public SKodPlacing As String = "xxx"
        Public SKodState As String = "xxx"
        Public SLiquiDate As String = ""
        Public SKodLiquidate As String = "xxx"
        Public SKodType As String = "xxx"
        Public SKodModel As String = "xxx"
        Public SKodDevice1 As String = "xxx"
        Public SetDele As Boolean = False
        Public SetRemove As Boolean = False
        Public User As String = ""
        Public ttt As MDev = Nothing
        Public SR As Byte
        Public SG As Byte
        Public SB As Byte
        Public SColor As Boolean = False
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Loads a device from a query row. Under TypeOfVersion "0", columns that clash with joined
        ''' tables are read with the prefix "tblDevice.", and under "1" they are read by their plain
        ''' names. Tag always receives KodDevice. When KodDevice is "xxx", only User and Tag are set
        ''' and the text and colour stay as they were.
        ''' </summary>
        Public Sub SetString(ByRef dr As DataRow)
            KodDevice = dr("fldKodDevice")
            If TypeOfVersion = "0" Then
                User = loadText(dr, "tblDevice.fldUser")
            End If
            If TypeOfVersion = "1" Then
                User = loadText(dr, "fldUser")
            End If
            Tag = KodDevice
            If KodDevice <> "xxx" Then
                SType = loadText(dr, "fldNameType")
                SModel = loadText(dr, "fldNameModel")
                SSerNom = loadText(dr, "fldSerNom")
                SInvNom = loadText(dr, "fldInvNom")
                SBillDate = loadText(dr, "fldBillDate")
                SBillNom = loadText(dr, "fldBillNom")
                SPrice = loadText(dr, "fldPrice")
                SDatePost = loadText(dr, "fldDatePost")
                SDatePlacing = loadText(dr, "fldDatePlacing")
                If TypeOfVersion = "0" Then
                    SNote = loadText(dr, "tblDevice.fldNote")
                End If
                If TypeOfVersion = "1" Then
                    SNote = loadText(dr, "fldNote")
                End If
                SWayBillNom = loadText(dr, "fldWayBillNom")
                SWayBillDate = loadText(dr, "fldWayBillDate")
                SPayNom = loadText(dr, "fldPayNom")
                SPayDate = loadText(dr, "fldPayDate")
                ' These flags are read straight from the row rather than through loadText, so
                ' their columns must hold values that convert to Boolean.
                SHistoryMove = dr("fldHistoryMove")
                If TypeOfVersion = "0" Then
                    SKompl = dr("tblDevice.fldKompl")
                End If
                If TypeOfVersion = "1" Then
                    SKompl = dr("fldKompl")
                End If


                SRas = dr("fldRas")
                SFioPlacing = loadText(dr, "fldFioPlacing")
                SKodPlacing = loadText(dr, "fldKodPlacing")
                SKodState = loadText(dr, "fldKodState")
                SLiquiDate = loadText(dr, "fldLiquiDate")
                SKodLiquidate = loadText(dr, "fldKodLiquidate")
                If TypeOfVersion = "0" Then
                    SKodType = loadText(dr, "tblDevice.fldKodType")
                    SKodModel = loadText(dr, "tblDevice.fldKodModel")
                End If
                If TypeOfVersion = "1" Then
                    SKodType = loadText(dr, "fldKodType")
                    SKodModel = loadText(dr, "fldKodModel")
                End If
                SKodDevice1 = loadText(dr, "fldKodDevice1")
                ' SetTxt runs only after every text field has been loaded, because it builds the
                ' caption from them.
                SetTxt()
                SR = dr("fldR")
                SG = dr("fldG")
                SB = dr("fldB")
                SColor = dr("fldColor")
                ' A colour flag of True applies the stored RGB values. Otherwise the default
                ' background of a new TreeNode is applied, so a node that is reloaded without
                ' colour loses any earlier colour.
                If dr("fldColor") = True Then
                    Me.BackColor = Drawing.Color.FromArgb(dr("fldR"), dr("fldG"), dr("fldB"))
                Else
                    Dim t As TreeNode = New TreeNode("xxx")
                    Me.BackColor = t.BackColor
                End If

            End If
        End Sub
        ''' <summary>
        ''' Builds the node caption from the enabled E* flags in a fixed order, each value preceded
        ''' by its label. For example, with only EDeviceType and EDeviceInvNom set, SType "Printer"
        ''' and SInvNom "15" give "Printer инв.№ 15". A node whose KodDevice is "xxx" gets an empty
        ''' caption.
        ''' </summary>
        Public Sub SetTxt()
            Dim ss As String
            ss = ""
            If KodDevice <> "xxx" Then
                If EDeviceType Then
                    ss = ss + SType
                End If
                If EDeviceModel Then
                    ' The model is wrapped in " ( " and " ) ", so SModel "LJ" adds " ( LJ ) ".
                    ss = ss + SAddD1 + SModel + SAddD2
                End If
                If EDeviceSerNom Then
                    ss = ss + SAddDSer + SSerNom
                End If
                If EDeviceInvNom Then
                    ss = ss + SAddDInv + SInvNom
                End If
                If EDeviceBillNom Then
                    ss = ss + SAddDBill + SBillNom
                End If
                If EDeviceBillDate Then
                    ss = ss + SAddDx + SBillDate
                End If
                If EDevicePrice Then
                    ss = ss + SAddDPrice + SPrice
                End If
                If EDeviceDatePost Then
                    ' Date values are turned into text with the current culture's date format when
                    ' they are concatenated.
                    ss = ss + SAddDDatePost + SDatePost
                End If
                If EDeviceDatePlacing Then
                    ss = ss + SAddDDatePlacing + SDatePlacing
                End If
                If EDeviceNote Then
                    ss = ss + SAddDx + SNote
                End If
                If EDeviceWayBillNom Then
                    ss = ss + SAddDWay + SWayBillNom
                End If
                If EDeviceWayBillDate Then
                    ss = ss + SAddDx + SWayBillDate
                End If

                If EDevicePayNom Then
                    ss = ss + SAddDPay + SPayNom
                End If
                If EDevicePayDate Then
                    ss = ss + SAddDx + SPayDate
                End If
            End If
            Text = ss
        End Sub


    End Class
End Module

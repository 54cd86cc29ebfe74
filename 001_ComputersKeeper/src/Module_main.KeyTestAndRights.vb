' Checks whether a key value is already taken in an Access table and reads per-group table rights
' from tblGrTables. test_keyint looks for a row whose field equals the value; while one exists, it
' calls add_tmpint on dr and field and retries with dr's current value. Access and GlobAccess look
' up the current group's row for a table name, through OleDb when TypeOfVersion is "0" or
' SqlClient when "1". A group named Str_Name_Adm skips the lookup and gets full rights, and KodGr,
' NameGr, S_Con and S_Con1 must be set beforehand.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Module Module_main

    Public Sub test_keyint(ByVal table As String, ByVal field As String, ByVal value As String, ByRef dr As DataRow)
        Dim oConAcess As New OleDbConnection(S_Con)
        Dim cb As OleDbCommandBuilder
        Dim adapter As OleDbDataAdapter
        Dim ds As DataSet

        ' The value travels as a positional ? parameter, but table and column names cannot be
        ' parameters, so they are bracket-quoted instead.
        adapter = New OleDbDataAdapter("select * from " & QuoteIdentifier(table) & " where " & QuoteIdentifier(field) & "=? ", oConAcess)
        adapter.SelectCommand.Parameters.AddWithValue(field, If(value, String.Empty))
        ds = New DataSet
        cb = New OleDbCommandBuilder(adapter)
        adapter.Fill(ds)
        ' Recursion stops only when no row matches, so each pass relies on add_tmpint changing
        ' dr.Item(field) to a value not yet tried.
        If ds.Tables(0).Rows.Count > 0 Then
            add_tmpint(dr, field)
            test_keyint(table, field, dr.Item(field), dr)
        End If
    End Sub

    ''' <summary>
    ''' Any closing bracket inside the name is doubled, so a]b becomes [a]]b]; a null name yields
    ''' [].
    ''' </summary>
    Private Function QuoteIdentifier(ByVal name As String) As String
        Return "[" & If(name, String.Empty).Replace("]", "]]") & "]"
    End Function


    Function Access(ByVal tN As String) As Boolean
        Access = False
        If Not NameGr = Str_Name_Adm Then
            Dim dsA As New DataSet
            ' TypeOfVersion must be "0" or "1"; otherwise dsA holds no table for the row check
            ' below.
            If TypeOfVersion = "0" Then
                Dim DA As OleDbDataAdapter
                Dim OCB As OleDbCommandBuilder
                Dim OCon = New OleDbConnection(S_Con)

                DA = New OleDbDataAdapter(" select * from tblGrTables where fldKodGr=? and fldItemName=? ", OCon)
                DA.SelectCommand.Parameters.AddWithValue("fldKodGr", If(KodGr, String.Empty))
                DA.SelectCommand.Parameters.AddWithValue("fldItemName", If(tN, String.Empty))
                OCB = New OleDbCommandBuilder(DA)
                DA.Fill(dsA)
            End If

            If TypeOfVersion = "1" Then
                Dim DA As SqlDataAdapter
                Dim OCB As SqlCommandBuilder
                Dim OCon = New SqlConnection(S_Con1)

                DA = New SqlDataAdapter(" select * from tblGrTables where fldKodGr=@KodGr and fldItemName=@tN ", OCon)
                DA.SelectCommand.Parameters.AddWithValue("@KodGr", If(KodGr, String.Empty))
                DA.SelectCommand.Parameters.AddWithValue("@tN", If(tN, String.Empty))
                OCB = New SqlCommandBuilder(DA)
                DA.Fill(dsA)
            End If

            If dsA.Tables(0).Rows.Count > 0 Then
                ' Only the first matching row counts, and its fldItemE flag becomes the result;
                ' with no matching row the answer stays False.
                Access = dsA.Tables(0).Rows(0).Item("fldItemE")
            End If
        Else
            Access = True
        End If
    End Function

    Function GlobAccess(ByVal tN As String) As Boolean()
        ' The upper bound 3 gives four slots: 0 read, 1 delete, 2 add, 3 modify.
        Dim arrySec(3) As Boolean

        Dim dsA As New DataSet

        If Not NameGr = Str_Name_Adm Then
            If TypeOfVersion = "0" Then
                Dim DA As OleDbDataAdapter
                Dim OCB As OleDbCommandBuilder
                Dim OCon = New OleDbConnection(S_Con)

                DA = New OleDbDataAdapter(" select * from tblGrTables where fldKodGr=? and fldItemName=? ", OCon)
                DA.SelectCommand.Parameters.AddWithValue("fldKodGr", If(KodGr, String.Empty))
                DA.SelectCommand.Parameters.AddWithValue("fldItemName", If(tN, String.Empty))
                OCB = New OleDbCommandBuilder(DA)
                DA.Fill(dsA)
            End If

            If TypeOfVersion = "1" Then
                Dim DA As SqlDataAdapter
                Dim OCB As SqlCommandBuilder
                Dim OCon = New SqlConnection(S_Con1)

                DA = New SqlDataAdapter(" select * from tblGrTables where fldKodGr=@KodGr and fldItemName=@tN ", OCon)
                DA.SelectCommand.Parameters.AddWithValue("@KodGr", If(KodGr, String.Empty))
                DA.SelectCommand.Parameters.AddWithValue("@tN", If(tN, String.Empty))
                OCB = New SqlCommandBuilder(DA)
                ' The table name given here does not matter below, since dsA holds only this one
                ' table and is read as Tables(0).
                DA.Fill(dsA, "tblGrTables")
            End If

            arrySec(0) = False
            arrySec(1) = False
            arrySec(2) = False
            arrySec(3) = False

            If dsA.Tables(0).Rows.Count > 0 Then
                ' A cleared fldItemE flag leaves all four rights False, whatever the individual
                ' flags say.
                If dsA.Tables(0).Rows(0).Item("fldItemE") = False Then
                Else
                    arrySec(0) = dsA.Tables(0).Rows(0).Item("fldItemRead")
                    arrySec(1) = dsA.Tables(0).Rows(0).Item("fldItemDel")
                    arrySec(2) = dsA.Tables(0).Rows(0).Item("fldItemAdd")
                    arrySec(3) = dsA.Tables(0).Rows(0).Item("fldItemMod")
                End If
            End If
        Else
            ' The administrator group gets every right without touching the database.
            arrySec(0) = True
            arrySec(1) = True
            arrySec(2) = True
            arrySec(3) = True
        End If

        GlobAccess = arrySec
    End Function
End Module

' Writes the item, barcode, header/footer, unit and operator tables to fixed-layout text files
' under the application's "textfile" folder, and moves item and unit data to and from Excel
' workbooks and comma-separated text files. Every generated record is made of comma-joined fields
' padded to byte widths by RetStrin and ends in "@". Each text file then ends in a final Chr(4).
' Reads go through tDataRtn.DataLoader and writes through tDataRtn.ExecNoQry. The Excel paths
' start Excel through interop to build the workbook and use the ACE OLE DB provider to create and
' read its sheet tables. The text and Excel imports differ: the Excel imports empty the target
' table first, while the text imports replace matching rows key by key.
Imports System.IO
Imports System.Text.Encoding
Imports Microsoft.Office.Interop
Module MdlFileHandling
    ''' <summary>
    ''' Connection shared by the whole module, reset and reopened by Open_DB_Connection; the Excel
    ''' routines declare their own local cn, which hides this one inside them.
    ''' </summary>
    Public cn As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Returns the strings "Success" or "Fail" instead of raising, so callers must compare the
    ''' result text; the database path comes from StrDBName at the moment of the call.
    ''' </summary>
    Public Function Open_DB_Connection() As String
        Try
            ' Closing first lets ConnectionString be reassigned, since it cannot be changed while
            ' the connection is open.
            If cn.State = ConnectionState.Open Then cn.Close()

            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & StrDBName & ";Persist Security Info=True;Jet OLEDB:Database Password=<DB_PASSWORD>"

            cn.Open()
            Return "Success"
        Catch ex As Exception
            Debug.Print(ex.Message + "in DBConnection_Module")
            Return "Fail"
        End Try
    End Function
    ''' <summary>
    ''' Same "Success"/"Fail" string contract as Open_DB_Connection; closing an already closed
    ''' connection also returns "Success".
    ''' </summary>
    Public Function Close_DB_Connection() As String

        Try
            cn.Close()
            Return "Success"
        Catch ex As Exception
            Debug.Print(ex.Message + "in DBConnection_Module")
            Return "Fail"
        End Try

    End Function
    ''' <summary>
    ''' Rebuilds the string one character at a time and keeps every character that is not equal to
    ''' ArgChar, so only a one-character ArgChar can ever match; e.g. RemoveString("1,234", ",")
    ''' gives "1234".
    ''' </summary>
    Public Function RemoveString(ByVal ArgString As String, ByVal ArgChar As String) As String
        Dim i As Long
        Dim _String As String = Nothing
        For i = 1 To Len(ArgString)
            If Mid(ArgString, i, 1) = ArgChar Then
            Else
                _String = _String + Mid(ArgString, i, 1)
            End If
        Next
        ' Returns Nothing, not an empty string, when ArgString is empty or every character was
        ' removed.
        Return _String
    End Function
    ''' <summary>
    ''' Returns exactly vSpace characters: longer input is cut, e.g. AlignLeft("ABCDEF", 4) =
    ''' "ABCD", while shorter input is trimmed and padded, e.g. AlignLeft("  AB", 5) = "AB   ".
    ''' </summary>
    Public Function AlignLeft(ByVal vStr As String, ByVal vSpace As Integer) As String

        If Len(vStr) > vSpace Then
            Return Left(vStr, vSpace)
        ElseIf Len(Trim(vStr)) < vSpace Then
            Return Trim(vStr) & Space(vSpace - Len(Trim(vStr)))
        Else
            ' Reached only when the trimmed length equals vSpace, which forces the untrimmed
            ' length to equal vSpace too, so vStr comes back unchanged.
            Return (vStr & Space(vSpace - Len(Trim(vStr))))
        End If
    End Function
    ''' <summary>
    ''' Left-pads so the text sits near the middle of vSpace columns; trailing space is not added,
    ''' so the result is shorter than vSpace.
    ''' </summary>
    Public Function AlignCenter(ByVal vStr As String, ByVal vSpace As Integer) As String
        If Len(Trim(vStr)) > vSpace Then
            ' Over-long text is cut to vSpace - 3 characters, not to vSpace.
            Return Left(vStr, vSpace - 3)
        End If
        ' vSpace is an Integer, so the halved value is rounded half-to-even; e.g. 11 becomes 6 and
        ' 10 becomes 5.
        vSpace = vSpace / 2
        ' Worked example: "ABC" in 10 columns gives 5 - 1.5 = 3.5, which converts to 4, so the
        ' result is four spaces then "ABC".
        Return (Space(vSpace - (Len(Trim(vStr)) / 2))) & vStr
    End Function
    ''' <summary>
    ''' Pads on the left to vSpace columns; Space throws when the trimmed value is longer than
    ''' vSpace, so callers must keep it within width.
    ''' </summary>
    Public Function AlignRight(ByVal vNumber As String, ByVal vSpace As Integer) As String
        Return Space(vSpace - Len(Trim(vNumber))) & vNumber
    End Function
    ''' <summary>
    ''' Returns only the padding needed to reach ArgWidth, not the string itself, e.g.
    ''' AddSpace("AB", 5) = three spaces; returns "" when ArgString already fills the width.
    ''' </summary>
    Public Function AddSpace(ByVal ArgString As String, ByVal ArgWidth As Integer) As String
        If Len(ArgString) < ArgWidth Then
            Return Space(ArgWidth - (Len(ArgString)))
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Rebuilds PRODUCTS.txt from ItemManagement in item-code order; any error jumps to L0, shows
    ''' its text and leaves the old file in place when it happens before the delete.
    ''' </summary>
    Public Sub CreateProductText()
        On Error GoTo L0
        Dim preContent As String = "$PITEM DETAILS                                                                                                                                               @" & vbNewLine
        'create the content to put into the file
        Dim objData As OleDb.OleDbDataReader = Nothing
        ' DataLoader is expected to hand back an open reader in objData; the loop below fails into
        ' L0 if it leaves it Nothing.
        tDataRtn.DataLoader("Select * from ItemManagement order by ItemCode", objData)
        While objData.Read
            ' Val turns blank or non-numeric codes into 0, and the mask zero-pads, so code 7 is
            ' written as "0007".
            preContent = preContent & Format(Val(objData.Item("Itemcode").ToString), "0000") & ","
            ' The name is upper-cased and fitted to 26 UTF-8 bytes by RetStrin, which also strips
            ' commas so the field cannot split the record.
            preContent = preContent & RetStrin(objData.Item("ItemName").ToString.ToUpper.Trim.PadRight(26), 26) & ","
            preContent = preContent & RetStrin(objData.Item("UName").ToString.Trim, 51) & ","
            preContent = preContent & Format(Val(objData.Item("ItemUnit").ToString), "00") & ","
            ' Rates are written with six integer digits and two decimals, e.g. 12.5 becomes
            ' "000012.50".
            preContent = preContent & Format(Val(objData.Item("Rate1").ToString), "000000.00") & ","
            preContent = preContent & Format(Val(objData.Item("Rate2").ToString), "000000.00") & ","
            preContent = preContent & Format(Val(objData.Item("Rate3").ToString), "000000.00") & ","
            preContent = preContent & Format(Val(objData.Item("SGST").ToString), "000.00") & ","
            preContent = preContent & Format(Val(objData.Item("Discount").ToString), "000.00") & ","
            preContent = preContent & Format(Val(objData.Item("CGST").ToString), "000.00") & ","
            preContent = preContent & RetStrin(objData.Item("Flag").ToString.Trim.PadRight(1), 1) & ","
            preContent = preContent & Format(Val(objData.Item("Stock").ToString), "00000.00") & ","
            preContent = preContent & RetStrin(objData.Item("HSNCode").ToString.Trim.PadRight(8), 8)
            preContent = preContent & "@" & vbNewLine
        End While
        objData.Close()
        ' The Chr(4) character after the last record closes the file content; every text generator
        ' in this module ends its output the same way.
        preContent = preContent & Chr(4)

        'create the file
        If File.Exists(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "PRODUCTS.txt") Then File.Delete(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "PRODUCTS.txt")
        ' Deleting first and then writing keeps a fresh file each run rather than appending to the
        ' old records.
        File.WriteAllText(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "PRODUCTS.txt", preContent)
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub
    ''' <summary>
    ''' Writes BARCODE.txt as one record per item: the four-digit item code and the barcode fitted
    ''' to 20 bytes.
    ''' </summary>
    Public Sub CreateBarcodeText()
        On Error GoTo L0
        Dim preContent As String = "$Barcode                 @" & vbNewLine
        'create the content to put into the file
        Dim objData As OleDb.OleDbDataReader = Nothing
        tDataRtn.DataLoader("Select ItemCode,barcode from ItemManagement order by ItemCode", objData)
        While objData.Read
            preContent = preContent & Format(Val(objData.Item("Itemcode").ToString), "0000") & ","
            preContent = preContent & RetStrin(objData.Item("BarCode").ToString.Trim.PadRight(20), 20)
            preContent = preContent & "@" & vbNewLine
        End While
        objData.Close()
        preContent = preContent & Chr(4)

        'create the file
        If File.Exists(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "BARCODE.txt") Then File.Delete(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "BARCODE.txt")
        File.WriteAllText(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "BARCODE.txt", preContent)
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub
    ''' <summary>
    ''' Builds HEADER.txt from HeadFoot rows in SrNo order; line width depends on strVersion, 32
    ''' bytes when it reads "2INCH" in any case and 48 otherwise.
    ''' </summary>
    Public Sub CreateHeadFoot()
        On Error GoTo L0
        Dim c As String
        Dim objData As OleDb.OleDbDataReader
        Dim mcounter As Integer = 1
        objData = Nothing
        tDataRtn.DataLoader("Select * from HeadFoot Order by SrNo ", objData)
        ' The title line gets 16 extra spaces in the 48-byte layout so its "@" lands further
        ' right.
        c = "$HHEADER                                " & IIf(Trim(UCase(strVersion)) = "2INCH", "", Space(16)) & "@" & vbNewLine
        While objData.Read
            ' Position, not SrNo, chooses the prefix: rows 1–5 are tagged H, rows 6–9 are tagged
            ' F, and any later row is written as "F0" whatever its SrNo.
            If mcounter <= 5 Then
                c = c & "H" & Format(Val(objData.Item("SrNo").ToString), "0") & ","
            ElseIf mcounter <= 9 Then
                c = c & "F" & Format(Val(objData.Item("SrNo").ToString), "0") & ","
            Else
                c = c & "F" & "0" & ","
            End If
            ' The text is centred by UTF-8 byte count in AlignCenterUni and then padded or cut to
            ' the same byte width by RetStrin, so every line's text field has the same byte
            ' length.
            c = c & RetStrin(AlignCenterUni(objData.Item("txtdata").ToString.Trim, IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)), IIf(Trim(UCase(strVersion)) = "2INCH", 32, 48)) & ","
            c = c & objData.Item("TF").ToString & ","
            c = c & Format(Val(objData.Item("FontSize").ToString), "00")
            c = c & "@" & vbNewLine
            mcounter += 1
        End While
        objData.Close()
        c = c & Chr(4)
        If File.Exists(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "HEADER.txt") Then
            File.Delete(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "HEADER.txt")
        End If
        ' AppendAllText creates the file here because the old one was deleted just before.
        File.AppendAllText(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "HEADER.txt", c)
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub
    ''' <summary>
    ''' Writes UNITS.txt from the Units table in unit-code order, one record of five fields per
    ''' unit.
    ''' </summary>
    Public Sub CreateUnit()
        On Error GoTo L0
        Dim objData As OleDb.OleDbDataReader = Nothing
        tDataRtn.DataLoader("Select * from Units Order by UCode ", objData)
        Dim mContent As String = "$UUNIT MASTERS                       " & Space(10) & "@" & vbNewLine
        While objData.Read
            mContent = mContent & Format(Val(objData.Item("UCode").ToString), "00") & ","
            ' PadRight only pads, so a name longer than 20 characters is written whole and widens
            ' that record.
            mContent = mContent & objData.Item("UName").ToString.Trim.PadRight(20) & ","
            ' This field alone is byte-fitted through RetStrin to exactly 15 bytes.
            mContent = mContent & RetStrin(objData.Item("UMname").ToString.Trim, 15) & ","
            mContent = mContent & objData.Item("USymbol").ToString.Trim.PadRight(5) & ","
            mContent = mContent & Format(Val(objData.Item("UFrac").ToString), "0")
            mContent = mContent & "@" & vbNewLine
        End While
        objData.Close()
        mContent = mContent & Chr(4)
        If File.Exists(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "UNITS.txt") Then
            File.Delete(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "UNITS.txt")
        End If
        File.AppendAllText(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "UNITS.txt", mContent)
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub
    ''' <summary>
    ''' Writes AGENTS.txt from the agent table; each field is padded with PadRight to a minimum
    ''' width but never shortened.
    ''' </summary>
    Public Sub CreateOpText()
        On Error GoTo L0
        Dim preContent As String = "$AOPERATORS           @" & vbNewLine
        Dim objData As OleDb.OleDbDataReader = Nothing
        tDataRtn.DataLoader("Select * from agent order by usercode", objData)
        While objData.Read
            preContent = preContent & Format(Val(objData.Item("UserCode").ToString), "00") & ","
            preContent = preContent & objData.Item("ccode").ToString.Trim.PadRight(4) & ","
            preContent = preContent & objData.Item("paswrd").ToString.Trim.PadRight(6) & ","
            preContent = preContent & objData.Item("username").ToString.PadRight(5) & ","
            preContent = preContent & objData.Item("flag").ToString.PadRight(1)
            preContent = preContent & "@" & vbNewLine
        End While
        objData.Close()
        preContent = preContent & Chr(4)
        If File.Exists(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "AGENTS.txt") Then
            File.Delete(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "AGENTS.txt")
        End If
        File.AppendAllText(My.Application.Info.DirectoryPath & "\" & "textfile" & "\" & "AGENTS.txt", preContent)
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.OkOnly, "Error!")
    End Sub
    ''' <summary>
    ''' Exports ItemManagement to a new workbook at ExcelFile and returns True only after every step
    ''' succeeds; any exception shows its message and returns False.
    ''' </summary>
    Public Function ExpProduct(ByVal ExcelFile As String) As Boolean
        Dim ConnectionString As String
        ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + ExcelFile + ";Extended Properties=Excel 12.0"
        Dim cn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim objdata As OleDb.OleDbDataReader = Nothing
        Dim xlApp As Excel.Application = Nothing
        Dim misValue As Object = System.Reflection.Missing.Value
        ' Without Excel the constructor throws, and xlApp stays Nothing.
        Try
            xlApp = New Excel.Application
        Catch ex As Exception
        End Try
        ' Returning 0 here gives False through the Boolean return type.
        If xlApp Is Nothing Then
            MessageBox.Show("Excel is not properly installed!!")
            Return 0
        End If
        Try
            Dim xlWorkSheet1 As Excel.Worksheet
            Dim xlWorkBook As Excel.Workbook
            ExpProduct = 0
            ' A blank workbook is created and saved at the target path so the ACE OLE DB provider
            ' has a file to open; Excel is quit before the provider opens it.
            xlApp.Workbooks.Add(misValue)
            xlApp.Workbooks(1).SaveAs(ExcelFile)
            xlApp.Workbooks(1).Close()
            xlApp.Quit()
            'create Connection
            cn = New OleDb.OleDbConnection
            cn.ConnectionString = ConnectionString
            cn.Open()
            'Create Command
            cmd = New OleDb.OleDbCommand
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            'Create Table
            cmd.CommandText = "Create Table [PRODUCT] (ItemCode int,Itemname varchar(25),Uname varchar(40),ItemUnit Int,SGST double,CGST Double,Discount double,Rate1 double,rate2 double,rate3 double,Flag char(1),Stock double,HSNCode varchar(10),barcode varchar(20)); "
            cmd.ExecuteNonQuery()
            tDataRtn.DataLoader("Select itemname,itemcode,itemunit,SGST,CGST,discount,rate1,rate2,rate3,uname,flag,stock,HSNCode,Barcode from itemmanagement order by itemcode", objdata)
            While objdata.Read
                ' Text fields have single quotes doubled to stay valid SQL literals; numeric
                ' fields are inserted as their raw ToString text.
                cmd.CommandText = " Insert Into [PRODUCT](ItemCode ,Itemname ,Uname ,ItemUnit ,SGST ,CGST ,Discount ,Rate1 ,rate2 ,rate3,flag ,Stock,HSNCode,Barcode)   values(" + objdata.Item("ItemCode").ToString + ",'" + objdata.Item("ItemName").ToString.Replace("'", "''") + "','" + objdata.Item("UName").ToString.Replace("'", "''") + "'," + objdata.Item("ItemUnit").ToString + "," + objdata.Item("SGST").ToString + "," + objdata.Item("CGST").ToString + "," + objdata.Item("discount").ToString + "," + objdata.Item("Rate1").ToString + "," + objdata.Item("Rate2").ToString + "," + objdata.Item("Rate3").ToString + ",'" + objdata.Item("flag").ToString.Replace("'", "''") + "'," + objdata.Item("Stock").ToString + ",'" + objdata.Item("HSNCode").ToString.Replace("'", "''") + "','" + objdata.Item("Barcode").ToString.Replace("'", "''") + "')"
                cmd.ExecuteNonQuery()
            End While
            objdata.Close()
            cn.Close()
            ' A second Excel instance reopens the file after the OLE DB connection is closed, so
            ' the sheets can be edited.
            xlApp = New Excel.Application
            xlWorkBook = xlApp.Workbooks.Open(ExcelFile, 0, False, 5, "", "", False, Excel.XlPlatform.xlWindows, "", True, False, 0, True, False, False)
            xlWorkSheet1 = xlWorkBook.Worksheets(1)
            ' After deleting sheet 1, the sheet that was second becomes sheet 1, so deleting
            ' Worksheets(2) removes what was originally the third sheet.
            xlWorkSheet1.Delete()
            xlWorkSheet1 = xlWorkBook.Worksheets(2)
            xlWorkSheet1.Delete()
            xlWorkBook.Save()
            xlWorkBook.Close()
            ' A second pass reopens the saved file and deletes the now-first sheet.
            xlWorkBook = xlApp.Workbooks.Open(ExcelFile, 0, False, 5, "", "", False, Excel.XlPlatform.xlWindows, "", True, False, 0, True, False, False)
            xlWorkSheet1 = xlWorkBook.Worksheets(1)
            xlWorkSheet1.Delete()
            xlWorkBook.Save()
            xlWorkBook.Close()
            xlApp.Quit()
            releaseObject(xlApp)
            ExpProduct = 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            xlApp.Quit()
            releaseObject(xlApp)
            ExpProduct = 0
        Finally
            ' Runs on success and failure alike so the OLE DB handle on the workbook is always
            ' given up.
            If cn IsNot Nothing Then cn.Close()
            cn = Nothing
            cmd = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same flow as ExpProduct, but for the Units table and a sheet named UNIT, which
    ''' ImportFromExcel_UNIT reads back.
    ''' </summary>
    Public Function ExpUnit(ByVal ExcelFile As String) As Boolean
        Dim ConnectionString As String
        ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + ExcelFile + ";Extended Properties=Excel 12.0"
        Dim cn As OleDb.OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim objdata As OleDb.OleDbDataReader = Nothing
        Dim xlApp As Excel.Application = Nothing
        Dim misValue As Object = System.Reflection.Missing.Value
        ' Without Excel the constructor throws, and xlApp stays Nothing.
        Try
            xlApp = New Excel.Application
        Catch ex As Exception
        End Try
        If xlApp Is Nothing Then
            MessageBox.Show("Excel is not properly installed!!")
            Return 0
        End If
        Try
            Dim xlWorkSheet1 As Excel.Worksheet
            Dim xlWorkBook As Excel.Workbook
            ExpUnit = 0
            xlApp.Workbooks.Add(misValue)
            xlApp.Workbooks(1).SaveAs(ExcelFile)
            xlApp.Workbooks(1).Close()
            xlApp.Quit()
            'create Connection
            cn = New OleDb.OleDbConnection
            cn.ConnectionString = ConnectionString
            cn.Open()
            'Create Command
            cmd = New OleDb.OleDbCommand
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            'Create Table
            cmd.CommandText = "Create Table [UNIT] (UCode int,UName char(150),UmName char(150),USymbol char(50),UFrac int); "
            cmd.ExecuteNonQuery()
            tDataRtn.DataLoader("Select * from UNITS order by UCode", objdata)
            While objdata.Read
                cmd.CommandText = " Insert Into  [UNIT](UCode ,UName ,UmName,USymbol ,UFrac)   values(" & objdata.Item("UCode").ToString & ",'" & objdata.Item("UName").ToString.Replace("'", "''") & "','" & objdata.Item("UmName").ToString.Replace("'", "''") & "','" & objdata.Item("USymbol").ToString.Replace("'", "''") & "'," & objdata.Item("UFrac").ToString & ");"
                cmd.ExecuteNonQuery()
            End While
            objdata.Close()
            cn.Close()
            ' Sheet deletion follows the same two-pass order as in ExpProduct.
            xlApp = New Excel.Application
            xlWorkBook = xlApp.Workbooks.Open(ExcelFile, 0, False, 5, "", "", False, Excel.XlPlatform.xlWindows, "", True, False, 0, True, False, False)
            xlWorkSheet1 = xlWorkBook.Worksheets(1)
            xlWorkSheet1.Delete()
            xlWorkSheet1 = xlWorkBook.Worksheets(2)
            xlWorkSheet1.Delete()
            xlWorkBook.Save()
            xlWorkBook.Close()
            xlWorkBook = xlApp.Workbooks.Open(ExcelFile, 0, False, 5, "", "", False, Excel.XlPlatform.xlWindows, "", True, False, 0, True, False, False)
            xlWorkSheet1 = xlWorkBook.Worksheets(1)
            xlWorkSheet1.Delete()
            xlWorkBook.Save()
            xlWorkBook.Close()
            xlApp.Quit()
            releaseObject(xlApp)
            ExpUnit = 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            xlApp.Quit()
            releaseObject(xlApp)
            ExpUnit = 0
        Finally
            If cn IsNot Nothing Then cn.Close()
            cn = Nothing
            cmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Replaces every row of Units with the rows of the UNIT sheet in ExcelFile; returns True only
    ''' when all rows are inserted.
    ''' </summary>
    Public Function ImportFromExcel_UNIT(ByVal ExcelFile As String) As Boolean
        Dim cn As New OleDb.OleDbConnection
        Dim ConnectionString As String
        Dim cmd As New OleDb.OleDbCommand
        Dim rd As System.Data.OleDb.OleDbDataReader
        ImportFromExcel_UNIT = 0
        Try
            ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + ExcelFile + ";Extended Properties=Excel 12.0"
            cn.ConnectionString = ConnectionString
            cn.Open()
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Select * From [UNIT$] "
            ' The reader is opened before the delete below, so a missing or unreadable sheet fails
            ' before any unit is removed.
            rd = cmd.ExecuteReader
            cmd.Dispose()
            ' Deletion happens before the first insert, so a failure partway through leaves Units
            ' holding only the rows inserted so far.
            tDataRtn.ExecNoQry("Delete from units")
            While rd.Read
                ' The name is cut to 20 characters, the second name is fitted to 15 bytes, and the
                ' code and fraction go through Val, so blanks become 0.
                tDataRtn.ExecNoQry("insert into units(UCode,UName,UmName,USymbol,UFrac) values(" & Val(rd.Item("UCODE").ToString) & ",'" & Mid(Trim(rd.Item("UNAME").ToString), 1, 20).Replace("'", "''") & "','" & RetStrin(Trim(rd.Item("UmName").ToString), 15).Replace("'", "''") & "','" & Trim(rd.Item("USymbol").ToString).Replace("'", "''") & "'," & Val(rd.Item("UFrac").ToString) & "   )")
            End While
            cn.Close()
            ImportFromExcel_UNIT = 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            cn.Close()
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Replaces every row of ItemManagement with the rows of the PRODUCT sheet in ExcelFile, in the
    ''' same order of steps as ImportFromExcel_UNIT.
    ''' </summary>
    Public Function ImportFromExcel(ByVal ExcelFile As String) As Boolean
        Dim cn As New OleDb.OleDbConnection
        Dim ConnectionString As String
        Dim cmd As New OleDb.OleDbCommand
        Dim rd As System.Data.OleDb.OleDbDataReader
        ImportFromExcel = 0
        Try
            ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + ExcelFile + ";Extended Properties=Excel 12.0"
            cn.ConnectionString = ConnectionString
            cn.Open()
            cmd.Connection = cn
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "Select * From [PRODUCT$] "
            rd = cmd.ExecuteReader
            cmd.Dispose()
            ' The delete follows the successful open of [PRODUCT$], so a bad file leaves the items
            ' untouched.
            tDataRtn.ExecNoQry("Delete from itemmanagement")
            While rd.Read
                ' Names are upper-cased to match the product text file; numbers go through Val and
                ' a zero-padded mask, e.g. SGST 5 becomes the literal 005.00, which SQL still
                ' reads as 5.
                tDataRtn.ExecNoQry(" Insert Into itemmanagement(ItemCode,ItemName,UName,ItemUnit,SGST,CGST,Discount,Rate1,rate2,rate3,Flag,Stock,HSNCode,Barcode)  values(" & Val(rd.Item("ItemCode").ToString) & ",'" & (rd.Item("ItemName").ToString).ToUpper.Replace("'", "''") & "','" & rd.Item("UName").ToString.Replace("'", "''") & "'," & Val(rd.Item("ItemUnit").ToString) & "," & Format(Val(rd.Item("SGST").ToString), "000.00") & "," & Format(Val(rd.Item("CGST").ToString), "000.00") & "," & Format(Val(rd.Item("discount").ToString), "00.00") & "," & Format(Val(rd.Item("Rate1").ToString), "00000.00") & "," & Format(Val(rd.Item("Rate2").ToString), "00000.00") & "," & Format(Val(rd.Item("Rate3").ToString), "00000.00") & ",'" & rd.Item("flag").ToString.Replace("'", "''") & "'," & Format(Val(rd.Item("Stock").ToString), "000000.00") & ",'" & rd.Item("HSNCode").ToString.Replace("'", "''") & "','" & rd.Item("Barcode").ToString.Replace("'", "''") & "')")
            End While
            cn.Close()
            ImportFromExcel = 1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            cn.Close()
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Releases the COM reference and forces a collection so the Excel process can end once its
    ''' last reference is gone.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Writes every item as a comma-separated line under a header row, replacing the file at the
    ''' path held in gPenDrive, and returns True once it is written.
    ''' </summary>
    Public Function ExpTextFile(ByVal TextFile As String) As Boolean
        Dim varData As String
        Dim objData As OleDb.OleDbDataReader
        ' This header is skipped by ImportFromText, which treats only the first line as a header.
        varData = "ItemCode ,Itemname ,Uname ,ItemUnit ,Vat ,Stax ,Discount ,Rate1 ,rate2 ,rate3 ,Flag,Stock " & vbNewLine
        objData = Nothing
        ExpTextFile = False
        Try
            tDataRtn.DataLoader("Select itemname,itemcode,itemunit,vat,stax,discount,rate1,rate2,rate3,uname,flag,stock from itemmanagement order by itemcode", objData)
            While objData.Read
                varData = varData & objData.Item("ItemCode").ToString & "," & objData.Item("ItemName").ToString & "," & objData.Item("UName").ToString & "," & objData.Item("ItemUnit").ToString & "," & objData.Item("VAt").ToString & "," & objData.Item("Stax").ToString & "," & objData.Item("discount").ToString & "," & objData.Item("Rate1").ToString & "," & objData.Item("Rate2").ToString & "," & objData.Item("Rate3").ToString & "," & objData.Item("Flag").ToString & "," & objData.Item("Stock").ToString & vbNewLine
            End While
            objData.Close()
            If File.Exists(gPenDrive) Then File.Delete(gPenDrive)
            File.AppendAllText(gPenDrive, varData)
            ExpTextFile = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Writes the Units table as comma-separated lines under a header row to TextFile, replacing
    ''' any existing file; ImportUnitText reads this layout back.
    ''' </summary>
    Public Function ExpUnit_TextFile(ByVal TextFile As String) As Boolean
        Dim varData As String
        Dim objData As OleDb.OleDbDataReader
        varData = "UCode,UName,UmName,USymbol,UFrac " & vbNewLine
        objData = Nothing
        ExpUnit_TextFile = False
        Try
            tDataRtn.DataLoader("Select UCode,UName,UmName,USymbol,UFrac from Units order by Ucode", objData)
            While objData.Read
                ' Fields are joined without quoting, matching the plain comma Split in
                ' ImportUnitText, so a comma inside a value shifts the fields that follow it.
                varData = varData & objData.Item("UCode").ToString & "," & objData.Item("UName").ToString & "," & objData.Item("UmName").ToString & "," & objData.Item("USymbol").ToString & "," & objData.Item("UFrac").ToString & vbNewLine
            End While
            objData.Close()
            If File.Exists(TextFile) Then File.Delete(TextFile)
            File.AppendAllText(TextFile, varData)
            ExpUnit_TextFile = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
        End Try
    End Function


    ''' <summary>
    ''' Merges a comma-separated item file into ItemManagement row by row and returns True when the
    ''' whole file is read, including when the file does not exist.
    ''' </summary>
    Public Function ImportFromText(ByVal TextFile As String) As Boolean
        Dim strArr() As String
        Dim mRead As StreamReader
        Dim mCounter As Integer = 1
        ImportFromText = False
        Try
            ' A missing file is not an error: nothing is read and the function still returns True.
            If File.Exists(TextFile) Then
                mRead = New StreamReader(TextFile)
                While Not mRead.Peek = -1
                    ' A line with fewer than 12 fields throws, which ends the import with False and
                    ' keeps the rows already written.
                    strArr = mRead.ReadLine.Replace("@", "").Split(New Char() {","c})
                    ' The first line is the header row and is skipped.
                    If mCounter > 1 Then
                        If Val(strArr(0)) > 0 Then
                            ' Deleting the row with the same code before inserting makes each line
                            ' replace its item, while items absent from the file stay as they are.
                            tDataRtn.ExecNoQry("delete from itemmanagement where ItemCode=" & Val(strArr(0)))
                            tDataRtn.ExecNoQry(" Insert Into itemmanagement(ItemCode,ItemName,UName,ItemUnit,Vat,STax,Discount,Rate1,rate2,rate3,Flag,Stock)  values(" & Val(strArr(0)) & ",'" & Mid(strArr(1).ToUpper.Trim, 1, 20).Replace("'", "''") & "','" & Mid(strArr(2).Trim, 1, 32).Replace("'", "''") & "'," & Val(strArr(3)) & "," & Val(strArr(4)) & "," & Val(strArr(5)) & "," & Val(strArr(6)) & "," & Val(strArr(7)) & "," & Val(strArr(8)) & "," & Val(strArr(9)) & ",'" & Val(strArr(10)) & "'," & Val(Trim(strArr(11))) & ")")
                        End If
                    End If
                    mCounter += 1
                End While
                mRead.Close()
            End If
            ImportFromText = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ImportFromText = False
        Finally
            If mRead IsNot Nothing Then mRead.Close()
        End Try
    End Function

    ''' <summary>
    ''' Merges a comma-separated unit file into Units line by line, skipping the header line and any
    ''' line whose code is not above zero; a line with fewer than five fields throws and ends the
    ''' import with False.
    ''' </summary>
    Public Function ImportUnitText(ByVal TextFile As String) As Boolean
        Dim strArr() As String
        Dim mRead As StreamReader
        Dim mCounter As Integer = 1
        ImportUnitText = False
        Try
            If File.Exists(TextFile) Then
                mRead = New StreamReader(TextFile)
                While Not mRead.Peek = -1
                    ' Any "@" is dropped before splitting, so lines from the fixed-layout
                    ' UNITS.txt can also be read this way.
                    strArr = mRead.ReadLine.Replace("@", "").Split(New Char() {","c})
                    If mCounter > 1 Then
                        If Val(strArr(0)) > 0 Then
                            tDataRtn.ExecNoQry("delete from Units where ucode=" & Val(strArr(0)))
                            ' Each unit row is deleted and then inserted again, with the name cut
                            ' to 20 characters, the second name fitted to 15 bytes and the symbol
                            ' cut to 5 characters.
                            tDataRtn.ExecNoQry(" Insert Into Units(UCode,UName,UmName,USymbol,UFrac)  values(" & Val(strArr(0)) & ",'" & Mid(strArr(1).Trim, 1, 20).Replace("'", "''") & "','" & RetStrin(strArr(2).Trim, 15).Replace("'", "''") & "','" & Mid(strArr(3).Trim, 1, 5).Replace("'", "''") & "'," & Val(strArr(4)) & ")")
                        End If
                    End If
                    mCounter += 1
                End While
                mRead.Close()
            End If
            ImportUnitText = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ImportUnitText = False
        Finally
            If mRead IsNot Nothing Then mRead.Close()
        End Try
    End Function
    ''' <summary>
    ''' Centres by UTF-8 byte count, so multi-byte text is placed by the room it takes in the
    ''' byte-width fields; blank input returns "".
    ''' </summary>
    Public Function AlignCenterUni(ByVal vStr As String, ByVal vSpace As Integer) As String
        Dim Ascii1 As Int16
        vStr = Trim(vStr)
        If Len(Trim(vStr)) <= 0 Then Return ""
        ' Byte counts above 32767 overflow Int16 and throw.
        Ascii1 = UTF8.GetByteCount(vStr)
        If Ascii1 > vSpace Then
            Return Left(vStr, vSpace - 3)
        End If
        ' Example: "HELLO" (5 bytes) in 32 gives 16 - 2.5 = 13.5, which converts half-to-even to
        ' 14 spaces before the text.
        vSpace = vSpace / 2
        Return (Space(vSpace - (Ascii1 / 2))) & vStr
    End Function
    ''' <summary>
    ''' Fits tString to exactly ArgLen UTF-8 bytes, padding with spaces or cutting, so multi-byte
    ''' text keeps fewer characters than ASCII text; e.g. "AB" with 5 gives "AB   ".
    ''' </summary>
    Public Function RetStrin(ByVal tString As String, ByVal ArgLen As String) As String
        Dim mLen As Int16
        Dim contentBytes() As Byte
        If Len(Trim(tString)) < 0 Then Return ""
        ' Width is measured in bytes, not characters, since every field in the output files is
        ' sized in bytes.
        mLen = UTF8.GetByteCount(tString)
        If mLen < ArgLen Then
            tString = tString + (Space(ArgLen - mLen))
        ElseIf mLen > ArgLen Then
            ' The cut keeps ArgLen - 1 bytes; a multi-byte character split by the cut decodes as a
            ' substitute character, which RemUnChar removes.
            contentBytes = UTF8.GetBytes(tString)
            tString = UTF8.GetString(contentBytes, 0, ArgLen - 1)
            ' Stripping can make the string shorter than ArgLen again, so the length is recounted
            ' and the string padded back to ArgLen.
            Call RemUnChar(tString)
            mLen = UTF8.GetByteCount(tString)
            If mLen < ArgLen Then tString = tString + (Space(ArgLen - mLen))
        End If
        Return tString
    End Function
    ''' <summary>
    ''' Removes a fixed set of characters, including commas, ampersands and double quotes, so text
    ''' cannot break the comma-separated records.
    ''' </summary>
    Private Sub RemUnChar(ByRef tData As String)
        tData = Replace(tData, ChrW(&H25CC), "")
        tData = Replace(tData, ",", "")
        tData = Replace(tData, ChrW(&H195), "")
        tData = Replace(tData, ChrW(&HFFFD), "")
        tData = Replace(tData, "&", "")
        tData = Replace(tData, Chr(34), "")
        If IsDBNull(tData) Then tData = Space(3)
        ' An empty result becomes three spaces, so the field is never blank.
        If Len(tData) = 0 Then tData = Space(3)
    End Sub
End Module

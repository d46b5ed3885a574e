' Moves data between this application and a device reached through the PC2M library over a chosen
' serial port, and also copies generated text files to a removable drive. The OK handler branches
' on the selected radio button. The first two branches download a CSV into the Backup folder and
' rewrite the user's chosen file with a header from Config.ini placed before it. The third branch
' rebuilds each text file in the textfile folder and uploads the files one after another. The
' fourth copies the same files to the drive in gPenDrive. The Load handler must run first, because
' it fills the port list and creates both working folders.
Imports System.Windows.Forms
Imports System.Text
Imports System.Data.OleDb
Imports PC2M
Imports System.IO

Public Class Download
    ''' <summary>
    ''' Runs at most one branch, the first whose condition holds. Any exception is shown in a
    ''' message box, and the Finally block clears the status label on every exit, including the
    ''' early Exit Sub returns.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim tHeader, text As String
        lblStatus.Text = ""
        Try
            ' The download branches also need a target path; an empty path falls through to the
            ' later branches.
            If RadioButton1.Checked = True And txtFilePath.Text.Trim.Length > 0 Then
                ' A port name shorter than three characters, such as an empty box, ends the
                ' handler silently, while a name like "COM1" (four characters) passes.
                If cmbPort.Text.Trim().Length < 3 Then
                    Exit Sub
                End If
                Dim objread As New PC2M.PC2M
                ' The old capture is deleted first so that the existence check after DownLoad
                ' shows that this download produced the file; otherwise a stale file would be
                ' exported again.
                If File.Exists(gAppPath & "\Backup\" & "Recdata.CSV") = True Then
                    File.Delete(gAppPath & "\Backup\" & "Recdata.CSV")
                End If
                objread.DownLoad(gAppPath & "\Backup\" & "Recdata.CSV", "D", cmbPort.Text, gBaudRate)

                ' If DownLoad leaves no file behind, nothing is written and no message appears.
                If File.Exists(gAppPath & "\Backup\" & "Recdata.CSV") = True Then
                    tHeader = ""
                    ' Deleting the target makes the AppendAllText call below produce a fresh file
                    ' instead of adding to an old one.
                    If File.Exists(txtFilePath.Text) = True Then
                        File.Delete(txtFilePath.Text)
                    End If
                    If File.Exists(My.Application.Info.DirectoryPath & "\Config.ini") Then
                        Dim ObjIni As New ReadIni(My.Application.Info.DirectoryPath & "\Config.ini")
                        ' The section name is passed with its trailing space as it stands. A
                        ' missing key yields an empty string, so the output then starts with a
                        ' blank line; without Config.ini there is no header line at all.
                        tHeader = ObjIni.GetString("Parameters ", "BILLHEADER", "")
                        tHeader = tHeader & vbNewLine
                    End If

                    text = File.ReadAllText(gAppPath & "\Backup\" & "Recdata.CSV")
                    text = tHeader + text
                    File.AppendAllText(txtFilePath.Text, text)
                    MsgBox("File Generated Successfully!!!")
                End If

            ElseIf RadioButton4.Checked = True And txtFilePath.Text.Trim.Length > 0 Then
                If cmbPort.Text.Trim().Length < 3 Then
                    Exit Sub
                End If
                ' Same sequence as the branch above, but with mode "B", its own backup file and
                ' the KOTHEADER key.
                Dim objKOT As New PC2M.PC2M
                If File.Exists(gAppPath & "\Backup\" & "KOTRecdata.CSV") = True Then
                    File.Delete(gAppPath & "\Backup\" & "KOTRecdata.CSV")
                End If
                objKOT.DownLoad(gAppPath & "\Backup\" & "KOTRecdata.CSV", "B", cmbPort.Text, gBaudRate)

                If File.Exists(gAppPath & "\Backup\" & "KOTRecdata.CSV") = True Then
                    tHeader = ""
                    If File.Exists(txtFilePath.Text) = True Then
                        File.Delete(txtFilePath.Text)
                    End If
                    If File.Exists(My.Application.Info.DirectoryPath & "\Config.ini") Then
                        Dim ObjIni As New ReadIni(My.Application.Info.DirectoryPath & "\Config.ini")
                        tHeader = ObjIni.GetString("Parameters ", "KOTHEADER", "")
                        tHeader = tHeader & vbNewLine
                    End If

                    text = File.ReadAllText(gAppPath & "\Backup\" & "KOTRecdata.CSV")
                    text = tHeader + text
                    File.AppendAllText(txtFilePath.Text, text)
                    MsgBox("File Generated Successfully!!!")
                End If

            ElseIf RadioButton2.Checked = True Then
                If cmbPort.Text.Trim().Length < 3 Then
                    Exit Sub
                End If
                'load head file
                Dim objData As New PC2M.PC2M

                'HEADER.txt
                lblStatus.Text = "Creating and Sending Header File!!!"
                ' Each Create call rewrites its text file just before it is uploaded, so the
                ' device gets current data; the calls run in a fixed order and the first failure
                ' stops the rest.
                CreateHeadFoot()
                objData.UploadData(gAppPath & "\textfile\" & "HEADER.txt", cmbPort.Text, gBaudRate)
                'agents.txt
                lblStatus.Text = "Creating and Sending Agents File!!!"
                CreateOpText()
                objData.UploadData(gAppPath & "\textfile\" & "AGENTS.txt", cmbPort.Text, gBaudRate)
                'item.txt
                lblStatus.Text = "Creating and Sending Products File!!!"
                CreateProductText()
                objData.UploadData(gAppPath & "\textfile\" & "PRODUCTS.txt", cmbPort.Text, gBaudRate)
                'unit.txt
                lblStatus.Text = "Creating and Sending Units File!!!"
                CreateUnit()
                objData.UploadData(gAppPath & "\textfile\" & "UNITS.txt", cmbPort.Text, gBaudRate)
                'Logo Name
                lblStatus.Text = "  Sending Logo File!!!"
                ' LOGO.txt and CONFIG.txt are not regenerated here and are uploaded as they
                ' already stand.
                objData.UploadData(gAppPath & "\textfile\" & "LOGO.txt", cmbPort.Text, gBaudRate)

                'Config Name
                lblStatus.Text = "Creating and Sending Configuration File!!!"
                objData.UploadData(gAppPath & "\textfile\" & "CONFIG.txt", cmbPort.Text, gBaudRate)
                MsgBox("Data Send Successfully", MsgBoxStyle.OkOnly)
            ElseIf RadioButton3.Checked And (Len(gPenDrive.Trim) > 3) Then
                ' Keeps only the first two characters as the drive root, so "E:\Data" gives "E:"
                ' and files land at "E:\HEADER.txt".
                Dim Pname As String = Mid(gPenDrive, 1, 2)
                lblStatus.Text = "Creating and Saving Header File!!!"
                CreateHeadFoot()
                ' The overwrite flag True replaces files left on the drive by an earlier save.
                File.Copy(gAppPath & "\textfile\" & "HEADER.txt", Pname & "\" & "HEADER.txt", True)
                'agents.txt
                lblStatus.Text = "Creating and Saving Operator File!!!"
                CreateOpText()
                File.Copy(gAppPath & "\textfile\" & "AGENTS.txt", Pname & "\" & "AGENTS.txt", True)
                'item.txt
                lblStatus.Text = "Creating and Saving Product File!!!"
                CreateProductText()
                File.Copy(gAppPath & "\textfile\" & "PRODUCTS.txt", Pname & "\" & "PRODUCTS.txt", True)
                'unit.txt
                lblStatus.Text = "Creating and Saving Unit File!!!"
                CreateUnit()
                File.Copy(gAppPath & "\textfile\" & "UNITS.txt", Pname & "\" & "UNITS.txt", True)
                'Logo Name
                lblStatus.Text = "Creating Logo File!!!"
                ' Unlike the upload branch, the logo and config files are copied only when they
                ' exist, so their absence does not raise an error.
                If (File.Exists(gAppPath & "\textfile\" & "LOGO.txt")) Then
                    File.Copy(gAppPath & "\textfile\" & "LOGO.txt", Pname & "\" & "LOGO.txt", True)
                End If
                'Config Name
                lblStatus.Text = "Creating and Saving Coniguration File!!!"
                If (File.Exists(gAppPath & "\textfile\" & "CONFIG.txt")) Then
                    File.Copy(gAppPath & "\textfile\" & "CONFIG.txt", Pname & "\" & "CONFIG.txt", True)
                End If
                MsgBox("Text file Save to Pendrive Successfully!!!!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error!")
            lblStatus.Text = ""
        Finally
            lblStatus.Text = ""

        End Try
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Dim iResponse As MsgBoxResult = MsgBox("do you want to cancel", MsgBoxStyle.YesNo, "Confirmation")
        If iResponse = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub Download_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Int16
        ' Fills the port combo with the serial port names present when the form loads; ports
        ' attached later need the form reopened.
        For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            Me.cmbPort.Items.Add(My.Computer.Ports.SerialPortNames.Item(i))
        Next i
        ' Creates both working folders so the later file delete, write and copy calls in
        ' BtnOk_Click find their directories.
        If System.IO.Directory.Exists(gAppPath & "\Backup") = False Then
            System.IO.Directory.CreateDirectory(gAppPath & "\Backup")
        End If
        If System.IO.Directory.Exists(gAppPath & "\textfile") = False Then
            System.IO.Directory.CreateDirectory(gAppPath & "\textfile")
        End If
    End Sub

    Private Sub BtnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Filter = "Comma separated Files|*.csv"
        saveFileDialog1.Title = "Select  Files Path"
        ' The dialog result is not checked; a cancelled dialog leaves FileName empty, so the
        ' existing path is kept.
        saveFileDialog1.ShowDialog()
        If saveFileDialog1.FileName.Trim.Length > 0 Then
            txtFilePath.Text = saveFileDialog1.FileName
        End If
    End Sub


    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

    End Sub
End Class

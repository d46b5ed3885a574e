''' <summary>
''' Sends files to a device over a serial port and receives a file back into the Backup folder.
''' Every transfer goes through a new PC2M object, which is given a file path, the port name from
''' cmbPort and gBaudRate. On load, the form fills cmbPort with the machine's serial port names,
''' ensures the Backup and textfile folders exist under gAppPath, and then calls ReadIniFile. The
''' Header, Operator, Product and Unit buttons each delete their old CSV in textfile, call a Create
''' routine, and then send that path. Pressing Enter moves focus as Tab would.
''' </summary>
Public Class frmCommunication

    ''' <summary>
    ''' Enter becomes a Tab keystroke, so Enter steps focus to the next control on the form.
    ''' </summary>
    Private Sub frmCommunication_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmCommunication_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Int16

        ' Without KeyPreview, the KeyDown handler would only see keys pressed while the form
        ' itself has focus, not keys pressed in its controls.
        Me.KeyPreview = True

        ' The list is built once at load, so a port that appears later is only offered after the
        ' form is reopened.
        For i = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cmbPort.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next

        ' Backup receives Recdata.CSV on download, and textfile holds the files the upload buttons
        ' send, so both folders are made before any button can run.
        If Not System.IO.Directory.Exists(gAppPath & "\Backup") Then
            System.IO.Directory.CreateDirectory(gAppPath & "\Backup")
        End If


        If Not System.IO.Directory.Exists(gAppPath & "\textfile") Then
            System.IO.Directory.CreateDirectory(gAppPath & "\textfile")
        End If
        ReadIniFile()
    End Sub

    Private Sub btnErase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErase.Click
        Dim objcopy As New PC2M.PC2M()
        ' Erase.CSV is read from the application folder itself and sent without being rebuilt or
        ' checking cmbPort first.
        objcopy.UploadData(gAppPath & "\Erase.CSV", cmbPort.Text, gBaudRate)

    End Sub

    Private Sub BtnReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReceive.Click
        Dim objcopy As New PC2M.PC2M()
        ' Removing the old copy first means any Recdata.CSV found after DownLoad returns came from
        ' this transfer.
        If System.IO.File.Exists(gAppPath & "\Backup\Recdata.CSV") Then
            System.IO.File.Delete(gAppPath & "\Backup\Recdata.CSV")
        End If

        objcopy.DownLoad(gAppPath & "\Backup\Recdata.CSV", "D", cmbPort.Text, gBaudRate)

        If System.IO.File.Exists(gAppPath & "\Backup\Recdata.CSV") Then


        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim Msg As MsgBoxResult

        ' Any answer but Yes leaves the form open.
        Msg = MsgBox("Do U Want to Exit?", MsgBoxStyle.YesNo, "Confirmation")
        If Msg = vbYes Then
            Me.Close()
        Else

        End If
    End Sub

    Private Sub btnHF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHF.Click
        ' With no port name, the whole upload is skipped and no message is shown.
        If cmbPort.Text.Length > 0 Then
            ' Deleting first means the upload sends only what CreateHeadFoot produces this time,
            ' never an older Header.CSV.
            If System.IO.File.Exists(gAppPath + "\textfile\Header.CSV") Then
                System.IO.File.Delete(gAppPath + "\textfile\Header.CSV")
            End If

            CreateHeadFoot()


            Dim objcopy As New PC2M.PC2M()

            objcopy.UploadData(gAppPath & "\textfile\Header.CSV", cmbPort.Text, gBaudRate)
            ' The message appears once UploadData returns; no result from it is examined here.
            MsgBox("Data Send Successfully")
        End If

    End Sub

    Private Sub btnOperator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOperator.Click
        If cmbPort.Text.Length > 0 Then
            If System.IO.File.Exists(gAppPath + "\textfile\Operator.CSV") Then
                System.IO.File.Delete(gAppPath + "\textfile\Operator.CSV")
            End If

            ' The same delete, create, send order is used as for the header, here with
            ' Operator.CSV and CreateOpText.
            CreateOpText()


            Dim objcopy As New PC2M.PC2M()

            objcopy.UploadData(gAppPath & "\textfile\Operator.CSV", cmbPort.Text, gBaudRate)
            MsgBox("Data Send Successfully")
        End If
    End Sub

    Private Sub btnProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProduct.Click
        If cmbPort.Text.Length > 0 Then
            If System.IO.File.Exists(gAppPath + "\textfile\Product.CSV") Then
                System.IO.File.Delete(gAppPath + "\textfile\Product.CSV")
            End If

            ' Product.CSV follows the same order, built by CreateProductText.
            CreateProductText()


            Dim objcopy As New PC2M.PC2M()

            objcopy.UploadData(gAppPath & "\textfile\Product.CSV", cmbPort.Text, gBaudRate)
            MsgBox("Data Send Successfully")
        End If
    End Sub

    Private Sub btnUnitMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnitMaster.Click
        If cmbPort.Text.Length > 0 Then
            If System.IO.File.Exists(gAppPath + "\textfile\Unit.CSV") Then
                System.IO.File.Delete(gAppPath + "\textfile\Unit.CSV")
            End If

            ' Unit.CSV follows the same order, built by CreateUnit.
            CreateUnit()


            Dim objcopy As New PC2M.PC2M()

            objcopy.UploadData(gAppPath & "\textfile\Unit.CSV", cmbPort.Text, gBaudRate)
            MsgBox("Data Send Successfully")
        End If
    End Sub

    ''' <summary>
    ''' Repeats btnHF_Click step for step, producing and sending the same Header.CSV.
    ''' </summary>
    Private Sub btn2inchHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cmbPort.Text.Length > 0 Then
            If System.IO.File.Exists(gAppPath + "\textfile\Header.CSV") Then
                System.IO.File.Delete(gAppPath + "\textfile\Header.CSV")
            End If

            CreateHeadFoot()


            Dim objcopy As New PC2M.PC2M()

            objcopy.UploadData(gAppPath & "\textfile\Header.CSV", cmbPort.Text, gBaudRate)
            MsgBox("Data Send Successfully")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other uploads, the logo file is not rebuilt here; whatever LOGO.txt is in the
    ''' textfile folder is sent as it stands.
    ''' </summary>
    Private Sub btnGPRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGPRS.Click
        ' As with the other uploads, nothing is sent while cmbPort is empty.
        If cmbPort.Text.Length > 0 Then

            Dim objcopy As New PC2M.PC2M()
            objcopy.UploadData(gAppPath & "\textfile\LOGO.txt", cmbPort.Text, gBaudRate)

            MsgBox("Data Send Successfully")
        End If
    End Sub

End Class

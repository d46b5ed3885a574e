''' <summary>
''' Shared Windows Forms helpers: main shows the login form modally, and the other routines act on a
''' form's controls or on key codes. The control loops use late binding and walk only the direct
''' children of the passed object's Controls collection, so controls nested in panels or tab pages
''' are untouched.
''' </summary>
Module Module1

    Sub main()
        Dim fobj As New FrmLogin
        ' ShowDialog blocks until the login form closes, and then main returns.
        fobj.ShowDialog()
    End Sub
    Public Function GetComputerName() As String
        Dim SystemName As String = System.Net.Dns.GetHostName
        Return SystemName
    End Function

    ''' <summary>
    ''' A rejected code is set to 0 through ByRef, so the caller sees the change.
    ''' </summary>
    Public Sub KeyCheck(ByRef KeyAscii As Integer)

        ' Codes 112 through 124 pass unchanged, because &H7D is 125.
        If (KeyAscii > 111 And KeyAscii < &H7D) Then
        Else
            ' And binds tighter than Or, so the test reads (33 to 45) Or (above 57): 65 becomes 0,
            ' while 48 and 32 pass.
            If (KeyAscii > 32) And (KeyAscii < 46) Or (KeyAscii > 57) Then
                KeyAscii = 0
            End If
        End If

    End Sub

    Public Sub DisableControls(ByRef ArgObject As Object)

        For Each ctl As Object In ArgObject.Controls()
            If TypeOf (ctl) Is TextBox Or TypeOf (ctl) Is RichTextBox Or TypeOf (ctl) Is ComboBox Or TypeOf (ctl) Is ListBox Or TypeOf (ctl) Is TabControl Or TypeOf (ctl) Is TabPage Then
                ctl.Enabled = False
            End If
        Next
    End Sub

    Public Sub EnableControls(ByRef ArgObject As Object)

        For Each ctl As Object In ArgObject.Controls()
            If TypeOf (ctl) Is TextBox Or TypeOf (ctl) Is RichTextBox Or TypeOf (ctl) Is ComboBox Or TypeOf (ctl) Is ListBox Or TypeOf (ctl) Is TabControl Or TypeOf (ctl) Is TabPage Then
                ctl.Enabled = True
            End If
        Next
    End Sub

    Public Sub ChangeColor(ByRef ArgObject As Form)
        Call tCntrFormat.SetColor((ArgObject.ActiveControl), ArgObject, Color.Pink, Color.Black)
    End Sub

    Sub SetBackGround(ByRef ArgObject As Object)
        With ArgObject
            .backcolor = Color.LightBlue
            ' KeyPreview True lets the form receive key events before the focused control does.
            .keypreview = True
        End With
        tCntrFormat.SetContBackColor(ArgObject, Color.LightBlue, Color.Black)
        tCntrFormat.SetLableColor(ArgObject, Color.Transparent, Color.Black)
        tCntrFormat.SetLableFont(ArgObject, "Microsoft Sans Serif", 10, FontStyle.Bold)
    End Sub

    Public Sub ClearChkBox(ByRef ArgObject As Object)
        For Each ctl As Object In ArgObject.Controls()
            If TypeOf (ctl) Is CheckBox Then
                ctl.checked = False
            End If
        Next
    End Sub

End Module

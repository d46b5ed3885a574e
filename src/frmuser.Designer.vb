<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmuser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmuser))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtAgentID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtbox_flag = New System.Windows.Forms.TextBox
        Me.Lbl_flag = New System.Windows.Forms.Label
        Me.Txtbox_pass = New System.Windows.Forms.TextBox
        Me.Lbl_pass = New System.Windows.Forms.Label
        Me.lbl_nm = New System.Windows.Forms.Label
        Me.Txtbox_usrnm = New System.Windows.Forms.TextBox
        Me.Txtbox_usrcode = New System.Windows.Forms.TextBox
        Me.Lbl_usrcode = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.Btn_delete = New System.Windows.Forms.Button
        Me.Btn_Add = New System.Windows.Forms.Button
        Me.Btn_update = New System.Windows.Forms.Button
        Me.Btn_edit = New System.Windows.Forms.Button
        Me.DataGridView_Users = New System.Windows.Forms.DataGridView
        Me.lblHeading = New System.Windows.Forms.LinkLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripBtnSend = New System.Windows.Forms.ToolStripButton
        Me.cmbPort = New System.Windows.Forms.ComboBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView_Users, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtAgentID)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtbox_flag)
        Me.Panel1.Controls.Add(Me.Lbl_flag)
        Me.Panel1.Controls.Add(Me.Txtbox_pass)
        Me.Panel1.Controls.Add(Me.Lbl_pass)
        Me.Panel1.Controls.Add(Me.lbl_nm)
        Me.Panel1.Controls.Add(Me.Txtbox_usrnm)
        Me.Panel1.Controls.Add(Me.Txtbox_usrcode)
        Me.Panel1.Controls.Add(Me.Lbl_usrcode)
        Me.Panel1.Location = New System.Drawing.Point(39, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(703, 183)
        Me.Panel1.TabIndex = 9
        '
        'txtAgentID
        '
        Me.txtAgentID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAgentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgentID.Location = New System.Drawing.Point(324, 46)
        Me.txtAgentID.MaxLength = 4
        Me.txtAgentID.Name = "txtAgentID"
        Me.txtAgentID.Size = New System.Drawing.Size(47, 26)
        Me.txtAgentID.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(256, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Agent ID :"
        '
        'txtbox_flag
        '
        Me.txtbox_flag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtbox_flag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbox_flag.Location = New System.Drawing.Point(324, 142)
        Me.txtbox_flag.MaxLength = 1
        Me.txtbox_flag.Name = "txtbox_flag"
        Me.txtbox_flag.Size = New System.Drawing.Size(34, 26)
        Me.txtbox_flag.TabIndex = 4
        '
        'Lbl_flag
        '
        Me.Lbl_flag.AutoSize = True
        Me.Lbl_flag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_flag.Location = New System.Drawing.Point(277, 147)
        Me.Lbl_flag.Name = "Lbl_flag"
        Me.Lbl_flag.Size = New System.Drawing.Size(41, 16)
        Me.Lbl_flag.TabIndex = 12
        Me.Lbl_flag.Text = "Flag :"
        '
        'Txtbox_pass
        '
        Me.Txtbox_pass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtbox_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_pass.Location = New System.Drawing.Point(324, 110)
        Me.Txtbox_pass.MaxLength = 6
        Me.Txtbox_pass.Name = "Txtbox_pass"
        Me.Txtbox_pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txtbox_pass.Size = New System.Drawing.Size(128, 26)
        Me.Txtbox_pass.TabIndex = 3
        '
        'Lbl_pass
        '
        Me.Lbl_pass.AutoSize = True
        Me.Lbl_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_pass.Location = New System.Drawing.Point(247, 115)
        Me.Lbl_pass.Name = "Lbl_pass"
        Me.Lbl_pass.Size = New System.Drawing.Size(74, 16)
        Me.Lbl_pass.TabIndex = 10
        Me.Lbl_pass.Text = "Password :"
        '
        'lbl_nm
        '
        Me.lbl_nm.AutoSize = True
        Me.lbl_nm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nm.Location = New System.Drawing.Point(238, 82)
        Me.lbl_nm.Name = "lbl_nm"
        Me.lbl_nm.Size = New System.Drawing.Size(83, 16)
        Me.lbl_nm.TabIndex = 6
        Me.lbl_nm.Text = "User Name :"
        '
        'Txtbox_usrnm
        '
        Me.Txtbox_usrnm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Txtbox_usrnm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtbox_usrnm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txtbox_usrnm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_usrnm.Location = New System.Drawing.Point(324, 78)
        Me.Txtbox_usrnm.MaxLength = 5
        Me.Txtbox_usrnm.Name = "Txtbox_usrnm"
        Me.Txtbox_usrnm.Size = New System.Drawing.Size(128, 26)
        Me.Txtbox_usrnm.TabIndex = 2
        '
        'Txtbox_usrcode
        '
        Me.Txtbox_usrcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtbox_usrcode.Enabled = False
        Me.Txtbox_usrcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbox_usrcode.Location = New System.Drawing.Point(324, 14)
        Me.Txtbox_usrcode.MaxLength = 2
        Me.Txtbox_usrcode.Name = "Txtbox_usrcode"
        Me.Txtbox_usrcode.Size = New System.Drawing.Size(47, 26)
        Me.Txtbox_usrcode.TabIndex = 0
        '
        'Lbl_usrcode
        '
        Me.Lbl_usrcode.AutoSize = True
        Me.Lbl_usrcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_usrcode.Location = New System.Drawing.Point(242, 19)
        Me.Lbl_usrcode.Name = "Lbl_usrcode"
        Me.Lbl_usrcode.Size = New System.Drawing.Size(79, 16)
        Me.Lbl_usrcode.TabIndex = 5
        Me.Lbl_usrcode.Text = "User Code :"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Btn_Exit)
        Me.Panel2.Controls.Add(Me.Btn_delete)
        Me.Panel2.Controls.Add(Me.Btn_Add)
        Me.Panel2.Controls.Add(Me.Btn_update)
        Me.Panel2.Controls.Add(Me.Btn_edit)
        Me.Panel2.Location = New System.Drawing.Point(39, 436)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(703, 65)
        Me.Panel2.TabIndex = 10
        '
        'Btn_Exit
        '
        Me.Btn_Exit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exit.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Exit.Location = New System.Drawing.Point(571, 19)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(108, 27)
        Me.Btn_Exit.TabIndex = 17
        Me.Btn_Exit.Text = "&EXIT"
        Me.Btn_Exit.UseVisualStyleBackColor = False
        '
        'Btn_delete
        '
        Me.Btn_delete.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_delete.ForeColor = System.Drawing.Color.Blue
        Me.Btn_delete.Location = New System.Drawing.Point(305, 19)
        Me.Btn_delete.Name = "Btn_delete"
        Me.Btn_delete.Size = New System.Drawing.Size(108, 27)
        Me.Btn_delete.TabIndex = 12
        Me.Btn_delete.Text = "&DELETE"
        Me.Btn_delete.UseVisualStyleBackColor = False
        '
        'Btn_Add
        '
        Me.Btn_Add.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Add.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Add.Location = New System.Drawing.Point(33, 19)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(108, 27)
        Me.Btn_Add.TabIndex = 9
        Me.Btn_Add.Text = "&ADD"
        Me.Btn_Add.UseVisualStyleBackColor = False
        '
        'Btn_update
        '
        Me.Btn_update.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_update.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_update.ForeColor = System.Drawing.Color.Blue
        Me.Btn_update.Location = New System.Drawing.Point(441, 19)
        Me.Btn_update.Name = "Btn_update"
        Me.Btn_update.Size = New System.Drawing.Size(108, 27)
        Me.Btn_update.TabIndex = 11
        Me.Btn_update.Text = "&SAVE"
        Me.Btn_update.UseVisualStyleBackColor = False
        '
        'Btn_edit
        '
        Me.Btn_edit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_edit.ForeColor = System.Drawing.Color.Blue
        Me.Btn_edit.Location = New System.Drawing.Point(168, 19)
        Me.Btn_edit.Name = "Btn_edit"
        Me.Btn_edit.Size = New System.Drawing.Size(108, 27)
        Me.Btn_edit.TabIndex = 10
        Me.Btn_edit.Text = "&EDIT"
        Me.Btn_edit.UseVisualStyleBackColor = False
        '
        'DataGridView_Users
        '
        Me.DataGridView_Users.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView_Users.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Users.GridColor = System.Drawing.SystemColors.ButtonShadow
        Me.DataGridView_Users.Location = New System.Drawing.Point(39, 259)
        Me.DataGridView_Users.Name = "DataGridView_Users"
        Me.DataGridView_Users.Size = New System.Drawing.Size(703, 171)
        Me.DataGridView_Users.TabIndex = 11
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblHeading.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeading.Location = New System.Drawing.Point(330, 36)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(158, 31)
        Me.lblHeading.TabIndex = 76
        Me.lblHeading.TabStop = True
        Me.lblHeading.Text = "OPERATORS"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripBtnSend})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(823, 25)
        Me.ToolStrip1.TabIndex = 77
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripBtnSend
        '
        Me.ToolStripBtnSend.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripBtnSend.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnSend.Image = CType(resources.GetObject("ToolStripBtnSend.Image"), System.Drawing.Image)
        Me.ToolStripBtnSend.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnSend.Name = "ToolStripBtnSend"
        Me.ToolStripBtnSend.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtnSend.Text = "Send To BBP"
        '
        'cmbPort
        '
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(720, 1)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(75, 21)
        Me.cmbPort.TabIndex = 30
        '
        'frmuser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(823, 537)
        Me.Controls.Add(Me.cmbPort)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.DataGridView_Users)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmuser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OPERATORS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridView_Users, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_nm As System.Windows.Forms.Label
    Friend WithEvents Txtbox_usrnm As System.Windows.Forms.TextBox
    Friend WithEvents Txtbox_usrcode As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_usrcode As System.Windows.Forms.Label
    Friend WithEvents txtbox_flag As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_flag As System.Windows.Forms.Label
    Friend WithEvents Txtbox_pass As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_pass As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView_Users As System.Windows.Forms.DataGridView
    Friend WithEvents lblHeading As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripBtnSend As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents txtAgentID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Btn_delete As System.Windows.Forms.Button
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
    Friend WithEvents Btn_update As System.Windows.Forms.Button
    Friend WithEvents Btn_edit As System.Windows.Forms.Button
End Class

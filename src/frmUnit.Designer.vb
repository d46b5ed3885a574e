<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnit))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUSymbol = New System.Windows.Forms.TextBox()
        Me.Lbl_repass = New System.Windows.Forms.Label()
        Me.txtUMName = New System.Windows.Forms.TextBox()
        Me.Lbl_pass = New System.Windows.Forms.Label()
        Me.lbl_nm = New System.Windows.Forms.Label()
        Me.txtUName = New System.Windows.Forms.TextBox()
        Me.txtUCode = New System.Windows.Forms.TextBox()
        Me.Lbl_usrcode = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Btn_delete = New System.Windows.Forms.Button()
        Me.Btn_Add = New System.Windows.Forms.Button()
        Me.Btn_update = New System.Windows.Forms.Button()
        Me.Btn_edit = New System.Windows.Forms.Button()
        Me.DataGridView_Units = New System.Windows.Forms.DataGridView()
        Me.lblHeading = New System.Windows.Forms.LinkLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Import = New System.Windows.Forms.ToolStripButton()
        Me.Export = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnSend = New System.Windows.Forms.ToolStripButton()
        Me.cmbPort = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView_Units, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtUSymbol)
        Me.Panel1.Controls.Add(Me.Lbl_repass)
        Me.Panel1.Controls.Add(Me.txtUMName)
        Me.Panel1.Controls.Add(Me.Lbl_pass)
        Me.Panel1.Controls.Add(Me.lbl_nm)
        Me.Panel1.Controls.Add(Me.txtUName)
        Me.Panel1.Controls.Add(Me.txtUCode)
        Me.Panel1.Controls.Add(Me.Lbl_usrcode)
        Me.Panel1.Location = New System.Drawing.Point(39, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(703, 181)
        Me.Panel1.TabIndex = 9
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(324, 147)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Check for Yes"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(261, 147)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Fract :"
        '
        'txtUSymbol
        '
        Me.txtUSymbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUSymbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSymbol.Location = New System.Drawing.Point(324, 110)
        Me.txtUSymbol.MaxLength = 5
        Me.txtUSymbol.Name = "txtUSymbol"
        Me.txtUSymbol.Size = New System.Drawing.Size(61, 26)
        Me.txtUSymbol.TabIndex = 3
        '
        'Lbl_repass
        '
        Me.Lbl_repass.AutoSize = True
        Me.Lbl_repass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_repass.Location = New System.Drawing.Point(245, 115)
        Me.Lbl_repass.Name = "Lbl_repass"
        Me.Lbl_repass.Size = New System.Drawing.Size(60, 16)
        Me.Lbl_repass.TabIndex = 12
        Me.Lbl_repass.Text = "Symbol :"
        '
        'txtUMName
        '
        Me.txtUMName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUMName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUMName.Location = New System.Drawing.Point(324, 78)
        Me.txtUMName.MaxLength = 15
        Me.txtUMName.Name = "txtUMName"
        Me.txtUMName.Size = New System.Drawing.Size(128, 26)
        Me.txtUMName.TabIndex = 2
        '
        'Lbl_pass
        '
        Me.Lbl_pass.AutoSize = True
        Me.Lbl_pass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_pass.Location = New System.Drawing.Point(203, 83)
        Me.Lbl_pass.Name = "Lbl_pass"
        Me.Lbl_pass.Size = New System.Drawing.Size(105, 16)
        Me.Lbl_pass.TabIndex = 10
        Me.Lbl_pass.Text = "Unicode Name: "
        '
        'lbl_nm
        '
        Me.lbl_nm.AutoSize = True
        Me.lbl_nm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nm.Location = New System.Drawing.Point(228, 50)
        Me.lbl_nm.Name = "lbl_nm"
        Me.lbl_nm.Size = New System.Drawing.Size(77, 16)
        Me.lbl_nm.TabIndex = 6
        Me.lbl_nm.Text = "Unit Name :"
        '
        'txtUName
        '
        Me.txtUName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtUName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUName.Location = New System.Drawing.Point(324, 46)
        Me.txtUName.MaxLength = 20
        Me.txtUName.Name = "txtUName"
        Me.txtUName.Size = New System.Drawing.Size(128, 26)
        Me.txtUName.TabIndex = 1
        '
        'txtUCode
        '
        Me.txtUCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUCode.Enabled = False
        Me.txtUCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUCode.Location = New System.Drawing.Point(324, 14)
        Me.txtUCode.MaxLength = 3
        Me.txtUCode.Name = "txtUCode"
        Me.txtUCode.Size = New System.Drawing.Size(45, 26)
        Me.txtUCode.TabIndex = 0
        '
        'Lbl_usrcode
        '
        Me.Lbl_usrcode.AutoSize = True
        Me.Lbl_usrcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_usrcode.Location = New System.Drawing.Point(232, 19)
        Me.Lbl_usrcode.Name = "Lbl_usrcode"
        Me.Lbl_usrcode.Size = New System.Drawing.Size(73, 16)
        Me.Lbl_usrcode.TabIndex = 5
        Me.Lbl_usrcode.Text = "Unit Code :"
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
        Me.Btn_Exit.Location = New System.Drawing.Point(541, 19)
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
        Me.Btn_delete.Location = New System.Drawing.Point(286, 19)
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
        Me.Btn_Add.Location = New System.Drawing.Point(37, 19)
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
        Me.Btn_update.Location = New System.Drawing.Point(410, 19)
        Me.Btn_update.Name = "Btn_update"
        Me.Btn_update.Size = New System.Drawing.Size(108, 27)
        Me.Btn_update.TabIndex = 5
        Me.Btn_update.Text = "&SAVE"
        Me.Btn_update.UseVisualStyleBackColor = False
        '
        'Btn_edit
        '
        Me.Btn_edit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_edit.ForeColor = System.Drawing.Color.Blue
        Me.Btn_edit.Location = New System.Drawing.Point(161, 19)
        Me.Btn_edit.Name = "Btn_edit"
        Me.Btn_edit.Size = New System.Drawing.Size(108, 27)
        Me.Btn_edit.TabIndex = 10
        Me.Btn_edit.Text = "&EDIT"
        Me.Btn_edit.UseVisualStyleBackColor = False
        '
        'DataGridView_Units
        '
        Me.DataGridView_Units.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView_Units.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Units.GridColor = System.Drawing.SystemColors.ButtonShadow
        Me.DataGridView_Units.Location = New System.Drawing.Point(39, 259)
        Me.DataGridView_Units.Name = "DataGridView_Units"
        Me.DataGridView_Units.Size = New System.Drawing.Size(703, 171)
        Me.DataGridView_Units.TabIndex = 11
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblHeading.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeading.Location = New System.Drawing.Point(313, 38)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(190, 31)
        Me.lblHeading.TabIndex = 76
        Me.lblHeading.TabStop = True
        Me.lblHeading.Text = "Unit Master"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Import, Me.ToolStripSeparator2, Me.Export, Me.ToolStripBtnSend, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(823, 25)
        Me.ToolStrip1.TabIndex = 77
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Import
        '
        Me.Import.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Import.Image = CType(resources.GetObject("Import.Image"), System.Drawing.Image)
        Me.Import.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Import.Name = "Import"
        Me.Import.Size = New System.Drawing.Size(23, 22)
        Me.Import.Text = "Import Data From Excel"
        '
        'Export
        '
        Me.Export.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Export.Image = CType(resources.GetObject("Export.Image"), System.Drawing.Image)
        Me.Export.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Export.Name = "Export"
        Me.Export.Size = New System.Drawing.Size(23, 22)
        Me.Export.Text = "Export Data To Excel"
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
        Me.cmbPort.Location = New System.Drawing.Point(717, 2)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(75, 21)
        Me.cmbPort.TabIndex = 30
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'frmUnit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(823, 537)
        Me.Controls.Add(Me.cmbPort)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.DataGridView_Units)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmUnit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unit Master"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DataGridView_Units, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_nm As System.Windows.Forms.Label
    Friend WithEvents txtUName As System.Windows.Forms.TextBox
    Friend WithEvents txtUCode As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_usrcode As System.Windows.Forms.Label
    Friend WithEvents txtUSymbol As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_repass As System.Windows.Forms.Label
    Friend WithEvents txtUMName As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_pass As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Btn_delete As System.Windows.Forms.Button
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
    Friend WithEvents Btn_update As System.Windows.Forms.Button
    Friend WithEvents Btn_edit As System.Windows.Forms.Button
    Friend WithEvents DataGridView_Units As System.Windows.Forms.DataGridView
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents lblHeading As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripBtnSend As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Import As System.Windows.Forms.ToolStripButton
    Friend WithEvents Export As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class

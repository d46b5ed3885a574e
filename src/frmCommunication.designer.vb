<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommunication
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCommunication))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnProduct = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnHF = New System.Windows.Forms.Button
        Me.btnGPRS = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnErase = New System.Windows.Forms.Button
        Me.BtnReceive = New System.Windows.Forms.Button
        Me.cmbPort = New System.Windows.Forms.ComboBox
        Me.btnUnitMaster = New System.Windows.Forms.Button
        Me.btnOperator = New System.Windows.Forms.Button
        Me.lblHeading = New System.Windows.Forms.LinkLabel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnProduct)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnHF)
        Me.Panel1.Controls.Add(Me.btnGPRS)
        Me.Panel1.Controls.Add(Me.btnExit)
        Me.Panel1.Controls.Add(Me.btnErase)
        Me.Panel1.Controls.Add(Me.BtnReceive)
        Me.Panel1.Controls.Add(Me.cmbPort)
        Me.Panel1.Controls.Add(Me.btnUnitMaster)
        Me.Panel1.Controls.Add(Me.btnOperator)
        Me.Panel1.Location = New System.Drawing.Point(41, 69)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(399, 93)
        Me.Panel1.TabIndex = 9
        '
        'btnProduct
        '
        Me.btnProduct.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduct.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnProduct.Location = New System.Drawing.Point(50, 153)
        Me.btnProduct.Name = "btnProduct"
        Me.btnProduct.Size = New System.Drawing.Size(113, 30)
        Me.btnProduct.TabIndex = 28
        Me.btnProduct.Text = "&Product Master"
        Me.btnProduct.UseVisualStyleBackColor = False
        Me.btnProduct.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 16)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Comp Port :"
        '
        'btnHF
        '
        Me.btnHF.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnHF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnHF.Location = New System.Drawing.Point(123, 224)
        Me.btnHF.Name = "btnHF"
        Me.btnHF.Size = New System.Drawing.Size(113, 32)
        Me.btnHF.TabIndex = 1
        Me.btnHF.Text = "&Header && Footer"
        Me.btnHF.UseVisualStyleBackColor = False
        Me.btnHF.Visible = False
        '
        'btnGPRS
        '
        Me.btnGPRS.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnGPRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGPRS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGPRS.Location = New System.Drawing.Point(62, 48)
        Me.btnGPRS.Name = "btnGPRS"
        Me.btnGPRS.Size = New System.Drawing.Size(113, 30)
        Me.btnGPRS.TabIndex = 7
        Me.btnGPRS.Text = "  &Logo"
        Me.btnGPRS.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Window
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnExit.Location = New System.Drawing.Point(198, 48)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(113, 32)
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "&Exit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnErase
        '
        Me.btnErase.BackColor = System.Drawing.SystemColors.Window
        Me.btnErase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnErase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnErase.Location = New System.Drawing.Point(212, 142)
        Me.btnErase.Name = "btnErase"
        Me.btnErase.Size = New System.Drawing.Size(113, 32)
        Me.btnErase.TabIndex = 11
        Me.btnErase.Text = "&Erase Data"
        Me.btnErase.UseVisualStyleBackColor = False
        Me.btnErase.Visible = False
        '
        'BtnReceive
        '
        Me.BtnReceive.BackColor = System.Drawing.SystemColors.Window
        Me.BtnReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReceive.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnReceive.Location = New System.Drawing.Point(212, 97)
        Me.BtnReceive.Name = "BtnReceive"
        Me.BtnReceive.Size = New System.Drawing.Size(113, 32)
        Me.BtnReceive.TabIndex = 9
        Me.BtnReceive.Text = "&Receive All"
        Me.BtnReceive.UseVisualStyleBackColor = False
        Me.BtnReceive.Visible = False
        '
        'cmbPort
        '
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(123, 21)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(131, 21)
        Me.cmbPort.TabIndex = 0
        '
        'btnUnitMaster
        '
        Me.btnUnitMaster.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnUnitMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitMaster.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnUnitMaster.Location = New System.Drawing.Point(50, 188)
        Me.btnUnitMaster.Name = "btnUnitMaster"
        Me.btnUnitMaster.Size = New System.Drawing.Size(113, 30)
        Me.btnUnitMaster.TabIndex = 3
        Me.btnUnitMaster.Text = "&Unit Master"
        Me.btnUnitMaster.UseVisualStyleBackColor = False
        Me.btnUnitMaster.Visible = False
        '
        'btnOperator
        '
        Me.btnOperator.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOperator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnOperator.Location = New System.Drawing.Point(50, 116)
        Me.btnOperator.Name = "btnOperator"
        Me.btnOperator.Size = New System.Drawing.Size(113, 32)
        Me.btnOperator.TabIndex = 2
        Me.btnOperator.Text = "&Operator Master"
        Me.btnOperator.UseVisualStyleBackColor = False
        Me.btnOperator.Visible = False
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblHeading.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeading.Location = New System.Drawing.Point(159, 26)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(158, 31)
        Me.lblHeading.TabIndex = 74
        Me.lblHeading.TabStop = True
        Me.lblHeading.Text = "Send Logo"
        '
        'frmCommunication
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(452, 184)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCommunication"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Logo"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnHF As System.Windows.Forms.Button
    Friend WithEvents btnGPRS As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnErase As System.Windows.Forms.Button
    Friend WithEvents BtnReceive As System.Windows.Forms.Button
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents btnUnitMaster As System.Windows.Forms.Button
    Friend WithEvents btnOperator As System.Windows.Forms.Button
    Friend WithEvents lblHeading As System.Windows.Forms.LinkLabel
    Friend WithEvents btnProduct As System.Windows.Forms.Button

End Class

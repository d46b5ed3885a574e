<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BillingOpenConfiguration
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BillingOpenConfiguration))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripBtnSend = New System.Windows.Forms.ToolStripButton
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.OptDailyReset = New System.Windows.Forms.RadioButton
        Me.OptContinuos = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RBOFF1 = New System.Windows.Forms.RadioButton
        Me.RBOFF25 = New System.Windows.Forms.RadioButton
        Me.RBOFF50 = New System.Windows.Forms.RadioButton
        Me.RbNoRoundOff = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RbPosttaxDiscAmt = New System.Windows.Forms.RadioButton
        Me.RbPostTaxDiscper = New System.Windows.Forms.RadioButton
        Me.RbPreTaxDiscPer = New System.Windows.Forms.RadioButton
        Me.RbItemWiseDiscPer = New System.Windows.Forms.RadioButton
        Me.RbNoDisc = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtMaxLimit = New System.Windows.Forms.TextBox
        Me.chkKOT = New System.Windows.Forms.CheckBox
        Me.chkKitOrdT = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtFieldName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CHKUSERDEF = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtOthChg = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtOtherChargePercentage = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbPort = New System.Windows.Forms.ComboBox
        Me.ToolStrip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripButton, Me.ToolStripBtnSend})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(462, 25)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Save"
        '
        'ToolStripBtnSend
        '
        Me.ToolStripBtnSend.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripBtnSend.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnSend.Image = CType(resources.GetObject("ToolStripBtnSend.Image"), System.Drawing.Image)
        Me.ToolStripBtnSend.ImageTransparentColor = System.Drawing.Color.Black
        Me.ToolStripBtnSend.Name = "ToolStripBtnSend"
        Me.ToolStripBtnSend.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtnSend.Text = "Send To BBP"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox1.Controls.Add(Me.OptDailyReset)
        Me.GroupBox1.Controls.Add(Me.OptContinuos)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(462, 39)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "&Bill Number"
        '
        'OptDailyReset
        '
        Me.OptDailyReset.AutoSize = True
        Me.OptDailyReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptDailyReset.Location = New System.Drawing.Point(245, 15)
        Me.OptDailyReset.Name = "OptDailyReset"
        Me.OptDailyReset.Size = New System.Drawing.Size(79, 18)
        Me.OptDailyReset.TabIndex = 2
        Me.OptDailyReset.TabStop = True
        Me.OptDailyReset.Text = "Daily Reset"
        Me.OptDailyReset.UseVisualStyleBackColor = True
        '
        'OptContinuos
        '
        Me.OptContinuos.AutoSize = True
        Me.OptContinuos.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptContinuos.Location = New System.Drawing.Point(46, 15)
        Me.OptContinuos.Name = "OptContinuos"
        Me.OptContinuos.Size = New System.Drawing.Size(73, 18)
        Me.OptContinuos.TabIndex = 1
        Me.OptContinuos.TabStop = True
        Me.OptContinuos.Text = "Continuos"
        Me.OptContinuos.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox2.Controls.Add(Me.RBOFF1)
        Me.GroupBox2.Controls.Add(Me.RBOFF25)
        Me.GroupBox2.Controls.Add(Me.RBOFF50)
        Me.GroupBox2.Controls.Add(Me.RbNoRoundOff)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(462, 69)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "&Round Of Bill Amount"
        '
        'RBOFF1
        '
        Me.RBOFF1.AutoSize = True
        Me.RBOFF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBOFF1.Location = New System.Drawing.Point(245, 47)
        Me.RBOFF1.Name = "RBOFF1"
        Me.RBOFF1.Size = New System.Drawing.Size(98, 18)
        Me.RBOFF1.TabIndex = 6
        Me.RBOFF1.TabStop = True
        Me.RBOFF1.Text = "Round Off To 1"
        Me.RBOFF1.UseVisualStyleBackColor = True
        '
        'RBOFF25
        '
        Me.RBOFF25.AutoSize = True
        Me.RBOFF25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBOFF25.Location = New System.Drawing.Point(245, 19)
        Me.RBOFF25.Name = "RBOFF25"
        Me.RBOFF25.Size = New System.Drawing.Size(113, 18)
        Me.RBOFF25.TabIndex = 4
        Me.RBOFF25.TabStop = True
        Me.RBOFF25.Text = "Round Off To 0.25"
        Me.RBOFF25.UseVisualStyleBackColor = True
        Me.RBOFF25.Visible = False
        '
        'RBOFF50
        '
        Me.RBOFF50.AutoSize = True
        Me.RBOFF50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBOFF50.Location = New System.Drawing.Point(46, 47)
        Me.RBOFF50.Name = "RBOFF50"
        Me.RBOFF50.Size = New System.Drawing.Size(113, 18)
        Me.RBOFF50.TabIndex = 5
        Me.RBOFF50.TabStop = True
        Me.RBOFF50.Text = "Round Off To 0.50"
        Me.RBOFF50.UseVisualStyleBackColor = True
        '
        'RbNoRoundOff
        '
        Me.RbNoRoundOff.AutoSize = True
        Me.RbNoRoundOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbNoRoundOff.Location = New System.Drawing.Point(46, 19)
        Me.RbNoRoundOff.Name = "RbNoRoundOff"
        Me.RbNoRoundOff.Size = New System.Drawing.Size(91, 18)
        Me.RbNoRoundOff.TabIndex = 3
        Me.RbNoRoundOff.TabStop = True
        Me.RbNoRoundOff.Text = "No Round Off"
        Me.RbNoRoundOff.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox3.Controls.Add(Me.RbPosttaxDiscAmt)
        Me.GroupBox3.Controls.Add(Me.RbPostTaxDiscper)
        Me.GroupBox3.Controls.Add(Me.RbPreTaxDiscPer)
        Me.GroupBox3.Controls.Add(Me.RbItemWiseDiscPer)
        Me.GroupBox3.Controls.Add(Me.RbNoDisc)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 138)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(462, 150)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "&Discount Type"
        '
        'RbPosttaxDiscAmt
        '
        Me.RbPosttaxDiscAmt.AutoSize = True
        Me.RbPosttaxDiscAmt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbPosttaxDiscAmt.Location = New System.Drawing.Point(46, 118)
        Me.RbPosttaxDiscAmt.Name = "RbPosttaxDiscAmt"
        Me.RbPosttaxDiscAmt.Size = New System.Drawing.Size(161, 18)
        Me.RbPosttaxDiscAmt.TabIndex = 11
        Me.RbPosttaxDiscAmt.TabStop = True
        Me.RbPosttaxDiscAmt.Text = "Post Tax Discount in Amount"
        Me.RbPosttaxDiscAmt.UseVisualStyleBackColor = True
        '
        'RbPostTaxDiscper
        '
        Me.RbPostTaxDiscper.AutoSize = True
        Me.RbPostTaxDiscper.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbPostTaxDiscper.Location = New System.Drawing.Point(46, 92)
        Me.RbPostTaxDiscper.Name = "RbPostTaxDiscper"
        Me.RbPostTaxDiscper.Size = New System.Drawing.Size(180, 18)
        Me.RbPostTaxDiscper.TabIndex = 10
        Me.RbPostTaxDiscper.TabStop = True
        Me.RbPostTaxDiscper.Text = "Post Tax Discount in Percentage"
        Me.RbPostTaxDiscper.UseVisualStyleBackColor = True
        '
        'RbPreTaxDiscPer
        '
        Me.RbPreTaxDiscPer.AutoSize = True
        Me.RbPreTaxDiscPer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbPreTaxDiscPer.Location = New System.Drawing.Point(46, 68)
        Me.RbPreTaxDiscPer.Name = "RbPreTaxDiscPer"
        Me.RbPreTaxDiscPer.Size = New System.Drawing.Size(175, 18)
        Me.RbPreTaxDiscPer.TabIndex = 9
        Me.RbPreTaxDiscPer.TabStop = True
        Me.RbPreTaxDiscPer.Text = "Pre Tax Discount in Percentage"
        Me.RbPreTaxDiscPer.UseVisualStyleBackColor = True
        '
        'RbItemWiseDiscPer
        '
        Me.RbItemWiseDiscPer.AutoSize = True
        Me.RbItemWiseDiscPer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbItemWiseDiscPer.Location = New System.Drawing.Point(46, 42)
        Me.RbItemWiseDiscPer.Name = "RbItemWiseDiscPer"
        Me.RbItemWiseDiscPer.Size = New System.Drawing.Size(185, 18)
        Me.RbItemWiseDiscPer.TabIndex = 8
        Me.RbItemWiseDiscPer.TabStop = True
        Me.RbItemWiseDiscPer.Text = "Item Wise Discount in Percentage"
        Me.RbItemWiseDiscPer.UseVisualStyleBackColor = True
        '
        'RbNoDisc
        '
        Me.RbNoDisc.AutoSize = True
        Me.RbNoDisc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbNoDisc.Location = New System.Drawing.Point(46, 19)
        Me.RbNoDisc.Name = "RbNoDisc"
        Me.RbNoDisc.Size = New System.Drawing.Size(83, 18)
        Me.RbNoDisc.TabIndex = 7
        Me.RbNoDisc.TabStop = True
        Me.RbNoDisc.Text = "No Discount"
        Me.RbNoDisc.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.TxtMaxLimit)
        Me.GroupBox4.Controls.Add(Me.chkKOT)
        Me.GroupBox4.Controls.Add(Me.chkKitOrdT)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.TxtFieldName)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.CHKUSERDEF)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 288)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(462, 117)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "      &User Defined Field"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label4.Location = New System.Drawing.Point(122, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 14)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "(e.g Table No, Room No)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label3.Location = New System.Drawing.Point(166, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 14)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "( 1 - 250 )"
        '
        'TxtMaxLimit
        '
        Me.TxtMaxLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMaxLimit.Location = New System.Drawing.Point(121, 65)
        Me.TxtMaxLimit.MaxLength = 3
        Me.TxtMaxLimit.Name = "TxtMaxLimit"
        Me.TxtMaxLimit.Size = New System.Drawing.Size(40, 20)
        Me.TxtMaxLimit.TabIndex = 14
        '
        'chkKOT
        '
        Me.chkKOT.AutoSize = True
        Me.chkKOT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKOT.Location = New System.Drawing.Point(230, 94)
        Me.chkKOT.Name = "chkKOT"
        Me.chkKOT.Size = New System.Drawing.Size(152, 18)
        Me.chkKOT.TabIndex = 16
        Me.chkKOT.Text = "Select KOT Through Panel"
        Me.chkKOT.UseVisualStyleBackColor = True
        '
        'chkKitOrdT
        '
        Me.chkKitOrdT.AutoSize = True
        Me.chkKitOrdT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKitOrdT.Location = New System.Drawing.Point(49, 94)
        Me.chkKitOrdT.Name = "chkKitOrdT"
        Me.chkKitOrdT.Size = New System.Drawing.Size(124, 18)
        Me.chkKitOrdT.TabIndex = 15
        Me.chkKitOrdT.Text = "Kitchen Order Token"
        Me.chkKitOrdT.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(54, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 14)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Max Limit :-"
        '
        'TxtFieldName
        '
        Me.TxtFieldName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFieldName.Location = New System.Drawing.Point(121, 19)
        Me.TxtFieldName.MaxLength = 20
        Me.TxtFieldName.Name = "TxtFieldName"
        Me.TxtFieldName.Size = New System.Drawing.Size(150, 20)
        Me.TxtFieldName.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(46, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Field Name :- "
        '
        'CHKUSERDEF
        '
        Me.CHKUSERDEF.AutoSize = True
        Me.CHKUSERDEF.Location = New System.Drawing.Point(12, 0)
        Me.CHKUSERDEF.Name = "CHKUSERDEF"
        Me.CHKUSERDEF.Size = New System.Drawing.Size(15, 14)
        Me.CHKUSERDEF.TabIndex = 12
        Me.CHKUSERDEF.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox5.Controls.Add(Me.txtOthChg)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.TxtOtherChargePercentage)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.GroupBox5.Controls.Add(Me.CheckBox4)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(0, 405)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(462, 67)
        Me.GroupBox5.TabIndex = 14
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "&Others "
        '
        'txtOthChg
        '
        Me.txtOthChg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOthChg.Location = New System.Drawing.Point(292, 41)
        Me.txtOthChg.MaxLength = 18
        Me.txtOthChg.Name = "txtOthChg"
        Me.txtOthChg.Size = New System.Drawing.Size(72, 20)
        Me.txtOthChg.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(416, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "%"
        '
        'TxtOtherChargePercentage
        '
        Me.TxtOtherChargePercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOtherChargePercentage.Location = New System.Drawing.Point(370, 41)
        Me.TxtOtherChargePercentage.MaxLength = 5
        Me.TxtOtherChargePercentage.Name = "TxtOtherChargePercentage"
        Me.TxtOtherChargePercentage.Size = New System.Drawing.Size(44, 20)
        Me.TxtOtherChargePercentage.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(146, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(140, 14)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Other Charge Percentage :-"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(231, 19)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(175, 18)
        Me.CheckBox6.TabIndex = 18
        Me.CheckBox6.Text = "Print Cash Recieved & Balance"
        Me.CheckBox6.UseMnemonic = False
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(49, 45)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(91, 18)
        Me.CheckBox5.TabIndex = 19
        Me.CheckBox5.Text = "Other Charge"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(49, 19)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(149, 18)
        Me.CheckBox4.TabIndex = 17
        Me.CheckBox4.Text = "Change Price While Billing"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(0, 472)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(462, 54)
        Me.GroupBox6.TabIndex = 15
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "&Notes"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(381, 28)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "' select KOT through Panel ' Option can not be Downloaded from this window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please use 'B" & _
            "ill Setting' Window to Download it."
        '
        'cmbPort
        '
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(363, 2)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(71, 21)
        Me.cmbPort.TabIndex = 29
        '
        'BillingOpenConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 529)
        Me.Controls.Add(Me.cmbPort)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip)
        Me.IsMdiContainer = True
        Me.Name = "BillingOpenConfiguration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Billing Option Configuration"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripBtnSend As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents OptDailyReset As System.Windows.Forms.RadioButton
    Friend WithEvents OptContinuos As System.Windows.Forms.RadioButton
    Friend WithEvents RBOFF1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBOFF25 As System.Windows.Forms.RadioButton
    Friend WithEvents RBOFF50 As System.Windows.Forms.RadioButton
    Friend WithEvents RbNoRoundOff As System.Windows.Forms.RadioButton
    Friend WithEvents RbPosttaxDiscAmt As System.Windows.Forms.RadioButton
    Friend WithEvents RbPostTaxDiscper As System.Windows.Forms.RadioButton
    Friend WithEvents RbPreTaxDiscPer As System.Windows.Forms.RadioButton
    Friend WithEvents RbItemWiseDiscPer As System.Windows.Forms.RadioButton
    Friend WithEvents RbNoDisc As System.Windows.Forms.RadioButton
    Friend WithEvents TxtMaxLimit As System.Windows.Forms.TextBox
    Friend WithEvents chkKOT As System.Windows.Forms.CheckBox
    Friend WithEvents chkKitOrdT As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtFieldName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CHKUSERDEF As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtOtherChargePercentage As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents txtOthChg As System.Windows.Forms.TextBox
End Class

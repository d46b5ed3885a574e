<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMenu))
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.lblPassword = New System.Windows.Forms.Label()
		Me.lblSetting = New System.Windows.Forms.Label()
		Me.lblBillHead = New System.Windows.Forms.Label()
		Me.lblItemMgmt = New System.Windows.Forms.Label()
		Me.lblStkMgmt = New System.Windows.Forms.Label()
		Me.lblChangeUtilityPass = New System.Windows.Forms.Label()
		Me.lblDownload = New System.Windows.Forms.Label()
		Me.lblBillOpConfg = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.lblBills = New System.Windows.Forms.Label()
		Me.lblItems = New System.Windows.Forms.Label()
		Me.lblUpgradeFirmware = New System.Windows.Forms.Label()
		Me.lblFastConfig = New System.Windows.Forms.Label()
		Me.lblCreateLogo = New System.Windows.Forms.Label()
		Me.lblUnit = New System.Windows.Forms.Label()
		Me.lblLogo = New System.Windows.Forms.Label()
		Me.lblSendLogo = New System.Windows.Forms.Label()
		Me.lblExit = New System.Windows.Forms.Label()
		Me.lblOperator = New System.Windows.Forms.Label()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.lblBarcode = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.PictureBox2 = New System.Windows.Forms.PictureBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
		Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PictureBox1
		'
		Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
		Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
		Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(59, 462)
		Me.PictureBox1.TabIndex = 28
		Me.PictureBox1.TabStop = False
		'
		'lblPassword
		'
		Me.lblPassword.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPassword.Location = New System.Drawing.Point(4, 203)
		Me.lblPassword.Name = "lblPassword"
		Me.lblPassword.Size = New System.Drawing.Size(195, 20)
		Me.lblPassword.TabIndex = 31
		Me.lblPassword.Text = "&Password                                    >>"
		'
		'lblSetting
		'
		Me.lblSetting.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblSetting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSetting.Location = New System.Drawing.Point(4, 226)
		Me.lblSetting.Name = "lblSetting"
		Me.lblSetting.Size = New System.Drawing.Size(195, 20)
		Me.lblSetting.TabIndex = 32
		Me.lblSetting.Text = "&Setting                                          >>"
		'
		'lblBillHead
		'
		Me.lblBillHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBillHead.Location = New System.Drawing.Point(207, 150)
		Me.lblBillHead.Name = "lblBillHead"
		Me.lblBillHead.Size = New System.Drawing.Size(250, 20)
		Me.lblBillHead.TabIndex = 15
		Me.lblBillHead.Text = "Bill header & Footer"
		Me.lblBillHead.Visible = False
		'
		'lblItemMgmt
		'
		Me.lblItemMgmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblItemMgmt.Location = New System.Drawing.Point(207, 150)
		Me.lblItemMgmt.Name = "lblItemMgmt"
		Me.lblItemMgmt.Size = New System.Drawing.Size(250, 23)
		Me.lblItemMgmt.TabIndex = 17
		Me.lblItemMgmt.Text = "Item Management"
		Me.lblItemMgmt.Visible = False
		'
		'lblStkMgmt
		'
		Me.lblStkMgmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStkMgmt.Location = New System.Drawing.Point(207, 170)
		Me.lblStkMgmt.Name = "lblStkMgmt"
		Me.lblStkMgmt.Size = New System.Drawing.Size(250, 20)
		Me.lblStkMgmt.TabIndex = 18
		Me.lblStkMgmt.Text = "Stock Management"
		Me.lblStkMgmt.Visible = False
		'
		'lblChangeUtilityPass
		'
		Me.lblChangeUtilityPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblChangeUtilityPass.Location = New System.Drawing.Point(205, 208)
		Me.lblChangeUtilityPass.Name = "lblChangeUtilityPass"
		Me.lblChangeUtilityPass.Size = New System.Drawing.Size(250, 20)
		Me.lblChangeUtilityPass.TabIndex = 24
		Me.lblChangeUtilityPass.Text = "Change Utility Password"
		Me.lblChangeUtilityPass.Visible = False
		'
		'lblDownload
		'
		Me.lblDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDownload.Location = New System.Drawing.Point(207, 228)
		Me.lblDownload.Name = "lblDownload"
		Me.lblDownload.Size = New System.Drawing.Size(143, 20)
		Me.lblDownload.TabIndex = 26
		Me.lblDownload.Text = "Download Data"
		Me.lblDownload.Visible = False
		'
		'lblBillOpConfg
		'
		Me.lblBillOpConfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBillOpConfg.Location = New System.Drawing.Point(207, 127)
		Me.lblBillOpConfg.Name = "lblBillOpConfg"
		Me.lblBillOpConfg.Size = New System.Drawing.Size(250, 20)
		Me.lblBillOpConfg.TabIndex = 14
		Me.lblBillOpConfg.Text = "Billing Option Configuration"
		Me.lblBillOpConfg.Visible = False
		'
		'Label1
		'
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(4, 103)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(195, 21)
		Me.Label1.TabIndex = 28
		Me.Label1.Text = "&Select Master Config File"
		'
		'lblBills
		'
		Me.lblBills.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblBills.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBills.Location = New System.Drawing.Point(4, 127)
		Me.lblBills.Name = "lblBills"
		Me.lblBills.Size = New System.Drawing.Size(195, 20)
		Me.lblBills.TabIndex = 29
		Me.lblBills.Text = "&Bills                                               >>"
		'
		'lblItems
		'
		Me.lblItems.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblItems.Location = New System.Drawing.Point(4, 150)
		Me.lblItems.Name = "lblItems"
		Me.lblItems.Size = New System.Drawing.Size(195, 23)
		Me.lblItems.TabIndex = 30
		Me.lblItems.Text = "&Items                                             >>"
		'
		'lblUpgradeFirmware
		'
		Me.lblUpgradeFirmware.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblUpgradeFirmware.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUpgradeFirmware.Location = New System.Drawing.Point(1, 271)
		Me.lblUpgradeFirmware.Margin = New System.Windows.Forms.Padding(0)
		Me.lblUpgradeFirmware.Name = "lblUpgradeFirmware"
		Me.lblUpgradeFirmware.Size = New System.Drawing.Size(200, 20)
		Me.lblUpgradeFirmware.TabIndex = 33
		Me.lblUpgradeFirmware.Text = "&Upgrade Firmware "
		Me.lblUpgradeFirmware.Visible = False
		'
		'lblFastConfig
		'
		Me.lblFastConfig.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblFastConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFastConfig.Location = New System.Drawing.Point(3, 249)
		Me.lblFastConfig.Margin = New System.Windows.Forms.Padding(0)
		Me.lblFastConfig.Name = "lblFastConfig"
		Me.lblFastConfig.Size = New System.Drawing.Size(195, 20)
		Me.lblFastConfig.TabIndex = 34
		Me.lblFastConfig.Text = "&Fast Config           "
		Me.lblFastConfig.Visible = False
		'
		'lblCreateLogo
		'
		Me.lblCreateLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCreateLogo.Location = New System.Drawing.Point(207, 249)
		Me.lblCreateLogo.Margin = New System.Windows.Forms.Padding(0)
		Me.lblCreateLogo.Name = "lblCreateLogo"
		Me.lblCreateLogo.Size = New System.Drawing.Size(195, 20)
		Me.lblCreateLogo.TabIndex = 35
		Me.lblCreateLogo.Text = "Create Logo  "
		Me.lblCreateLogo.Visible = False
		'
		'lblUnit
		'
		Me.lblUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblUnit.Location = New System.Drawing.Point(207, 190)
		Me.lblUnit.Name = "lblUnit"
		Me.lblUnit.Size = New System.Drawing.Size(250, 20)
		Me.lblUnit.TabIndex = 36
		Me.lblUnit.Text = "Unit Management"
		Me.lblUnit.Visible = False
		'
		'lblLogo
		'
		Me.lblLogo.AutoSize = True
		Me.lblLogo.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLogo.Location = New System.Drawing.Point(3, 249)
		Me.lblLogo.Name = "lblLogo"
		Me.lblLogo.Size = New System.Drawing.Size(188, 16)
		Me.lblLogo.TabIndex = 38
		Me.lblLogo.Text = "&Logo                                             >>"
		'
		'lblSendLogo
		'
		Me.lblSendLogo.AutoSize = True
		Me.lblSendLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSendLogo.Location = New System.Drawing.Point(207, 271)
		Me.lblSendLogo.Name = "lblSendLogo"
		Me.lblSendLogo.Size = New System.Drawing.Size(74, 16)
		Me.lblSendLogo.TabIndex = 39
		Me.lblSendLogo.Text = "Send Logo"
		Me.lblSendLogo.Visible = False
		'
		'lblExit
		'
		Me.lblExit.AutoSize = True
		Me.lblExit.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblExit.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
		Me.lblExit.Location = New System.Drawing.Point(6, 399)
		Me.lblExit.Name = "lblExit"
		Me.lblExit.Size = New System.Drawing.Size(133, 20)
		Me.lblExit.TabIndex = 41
		Me.lblExit.Text = "Exit Application"
		'
		'lblOperator
		'
		Me.lblOperator.AutoSize = True
		Me.lblOperator.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblOperator.Location = New System.Drawing.Point(4, 177)
		Me.lblOperator.Name = "lblOperator"
		Me.lblOperator.Size = New System.Drawing.Size(61, 16)
		Me.lblOperator.TabIndex = 42
		Me.lblOperator.Text = "&Operator"
		'
		'Panel1
		'
		Me.Panel1.AutoSize = True
		Me.Panel1.Controls.Add(Me.lblBarcode)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me.PictureBox2)
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Controls.Add(Me.lblOperator)
		Me.Panel1.Controls.Add(Me.lblExit)
		Me.Panel1.Controls.Add(Me.lblSendLogo)
		Me.Panel1.Controls.Add(Me.lblLogo)
		Me.Panel1.Controls.Add(Me.lblUnit)
		Me.Panel1.Controls.Add(Me.lblCreateLogo)
		Me.Panel1.Controls.Add(Me.lblFastConfig)
		Me.Panel1.Controls.Add(Me.lblUpgradeFirmware)
		Me.Panel1.Controls.Add(Me.lblItems)
		Me.Panel1.Controls.Add(Me.lblBills)
		Me.Panel1.Controls.Add(Me.Label1)
		Me.Panel1.Controls.Add(Me.lblBillOpConfg)
		Me.Panel1.Controls.Add(Me.lblDownload)
		Me.Panel1.Controls.Add(Me.lblChangeUtilityPass)
		Me.Panel1.Controls.Add(Me.lblStkMgmt)
		Me.Panel1.Controls.Add(Me.lblItemMgmt)
		Me.Panel1.Controls.Add(Me.lblBillHead)
		Me.Panel1.Controls.Add(Me.ShapeContainer1)
		Me.Panel1.Controls.Add(Me.lblSetting)
		Me.Panel1.Controls.Add(Me.lblPassword)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(59, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(925, 462)
		Me.Panel1.TabIndex = 29
		'
		'lblBarcode
		'
		Me.lblBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBarcode.Location = New System.Drawing.Point(207, 210)
		Me.lblBarcode.Name = "lblBarcode"
		Me.lblBarcode.Size = New System.Drawing.Size(250, 20)
		Me.lblBarcode.TabIndex = 46
		Me.lblBarcode.Text = "Barcode Management"
		Me.lblBarcode.Visible = False
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.FromArgb(128, 64, 0)
		Me.Label2.Location = New System.Drawing.Point(650, 72)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(223, 57)
		Me.Label2.TabIndex = 45
		Me.Label2.Text = "Utility 1.2"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PictureBox2
		'
		Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
		Me.PictureBox2.Location = New System.Drawing.Point(585, 339)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(328, 111)
		Me.PictureBox2.TabIndex = 44
		Me.PictureBox2.TabStop = False
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Maroon
		Me.Label3.Location = New System.Drawing.Point(650, 9)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(223, 57)
		Me.Label3.TabIndex = 43
		Me.Label3.Text = "Soltemex BBP"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape9, Me.LineShape6, Me.LineShape8, Me.LineShape7, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
		Me.ShapeContainer1.Size = New System.Drawing.Size(925, 462)
		Me.ShapeContainer1.TabIndex = 0
		Me.ShapeContainer1.TabStop = False
		'
		'LineShape9
		'
		Me.LineShape9.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape9.BorderWidth = 5
		Me.LineShape9.Name = "LineShape9"
		Me.LineShape9.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape9.X1 = 650
		Me.LineShape9.X2 = 874
		Me.LineShape9.Y1 = 67
		Me.LineShape9.Y2 = 67
		'
		'LineShape6
		'
		Me.LineShape6.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape6.Name = "LineShape6"
		Me.LineShape6.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape6.X1 = -1
		Me.LineShape6.X2 = 196
		Me.LineShape6.Y1 = 247
		Me.LineShape6.Y2 = 247
		'
		'LineShape8
		'
		Me.LineShape8.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape8.Name = "LineShape8"
		Me.LineShape8.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape8.X1 = 1
		Me.LineShape8.X2 = 198
		Me.LineShape8.Y1 = 270
		Me.LineShape8.Y2 = 270
		'
		'LineShape7
		'
		Me.LineShape7.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape7.Name = "LineShape7"
		Me.LineShape7.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape7.Visible = False
		Me.LineShape7.X1 = -1
		Me.LineShape7.X2 = 196
		Me.LineShape7.Y1 = 296
		Me.LineShape7.Y2 = 296
		'
		'LineShape5
		'
		Me.LineShape5.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape5.Name = "LineShape5"
		Me.LineShape5.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape5.X1 = 3
		Me.LineShape5.X2 = 200
		Me.LineShape5.Y1 = 223
		Me.LineShape5.Y2 = 223
		'
		'LineShape4
		'
		Me.LineShape4.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape4.Name = "LineShape4"
		Me.LineShape4.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape4.X1 = 0
		Me.LineShape4.X2 = 197
		Me.LineShape4.Y1 = 197
		Me.LineShape4.Y2 = 197
		'
		'LineShape3
		'
		Me.LineShape3.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape3.Name = "LineShape3"
		Me.LineShape3.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape3.X1 = 1
		Me.LineShape3.X2 = 198
		Me.LineShape3.Y1 = 147
		Me.LineShape3.Y2 = 147
		'
		'LineShape2
		'
		Me.LineShape2.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape2.Name = "LineShape2"
		Me.LineShape2.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape2.X1 = -1
		Me.LineShape2.X2 = 196
		Me.LineShape2.Y1 = 173
		Me.LineShape2.Y2 = 173
		'
		'LineShape1
		'
		Me.LineShape1.BorderColor = System.Drawing.Color.FromArgb(128, 128, 255)
		Me.LineShape1.Name = "LineShape1"
		Me.LineShape1.SelectionColor = System.Drawing.Color.Blue
		Me.LineShape1.X1 = 1
		Me.LineShape1.X2 = 198
		Me.LineShape1.Y1 = 124
		Me.LineShape1.Y2 = 124
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'frmMenu
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.ClientSize = New System.Drawing.Size(984, 462)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.PictureBox1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.IsMdiContainer = True
		Me.Name = "frmMenu"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "HSN Menu Ver 1.2  19-JUN-2018"
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblSetting As System.Windows.Forms.Label
    Friend WithEvents lblBillHead As System.Windows.Forms.Label
    Friend WithEvents lblItemMgmt As System.Windows.Forms.Label
    Friend WithEvents lblStkMgmt As System.Windows.Forms.Label
    Friend WithEvents lblChangeUtilityPass As System.Windows.Forms.Label
    Friend WithEvents lblDownload As System.Windows.Forms.Label
    Friend WithEvents lblBillOpConfg As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblBills As System.Windows.Forms.Label
    Friend WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents lblUpgradeFirmware As System.Windows.Forms.Label
    Friend WithEvents lblFastConfig As System.Windows.Forms.Label
    Friend WithEvents lblCreateLogo As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblLogo As System.Windows.Forms.Label
    Friend WithEvents lblSendLogo As System.Windows.Forms.Label
    Friend WithEvents lblExit As System.Windows.Forms.Label
    Friend WithEvents lblOperator As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class

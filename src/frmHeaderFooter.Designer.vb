<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHeaderFooter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHeaderFooter))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Lbl_Acntno = New System.Windows.Forms.Label
        Me.txtHeader10 = New System.Windows.Forms.TextBox
        Me.txtHeader9 = New System.Windows.Forms.TextBox
        Me.txtHeader8 = New System.Windows.Forms.TextBox
        Me.txtHeader7 = New System.Windows.Forms.TextBox
        Me.txtHeader6 = New System.Windows.Forms.TextBox
        Me.txtHeader5 = New System.Windows.Forms.TextBox
        Me.txtHeader4 = New System.Windows.Forms.TextBox
        Me.txtHeader3 = New System.Windows.Forms.TextBox
        Me.txtHeader2 = New System.Windows.Forms.TextBox
        Me.txtHeader1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.lblHeading = New System.Windows.Forms.LinkLabel
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.cmbPort = New System.Windows.Forms.ComboBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripBtnSend = New System.Windows.Forms.ToolStripButton
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ComboBox10)
        Me.Panel1.Controls.Add(Me.ComboBox9)
        Me.Panel1.Controls.Add(Me.ComboBox8)
        Me.Panel1.Controls.Add(Me.ComboBox7)
        Me.Panel1.Controls.Add(Me.ComboBox6)
        Me.Panel1.Controls.Add(Me.ComboBox5)
        Me.Panel1.Controls.Add(Me.ComboBox4)
        Me.Panel1.Controls.Add(Me.ComboBox3)
        Me.Panel1.Controls.Add(Me.ComboBox2)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.CheckBox6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.CheckBox7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.CheckBox8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.CheckBox9)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.CheckBox10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.CheckBox5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.CheckBox4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Lbl_Acntno)
        Me.Panel1.Controls.Add(Me.txtHeader10)
        Me.Panel1.Controls.Add(Me.txtHeader9)
        Me.Panel1.Controls.Add(Me.txtHeader8)
        Me.Panel1.Controls.Add(Me.txtHeader7)
        Me.Panel1.Controls.Add(Me.txtHeader6)
        Me.Panel1.Controls.Add(Me.txtHeader5)
        Me.Panel1.Controls.Add(Me.txtHeader4)
        Me.Panel1.Controls.Add(Me.txtHeader3)
        Me.Panel1.Controls.Add(Me.txtHeader2)
        Me.Panel1.Controls.Add(Me.txtHeader1)
        Me.Panel1.Location = New System.Drawing.Point(115, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(630, 404)
        Me.Panel1.TabIndex = 6
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox10.Location = New System.Drawing.Point(511, 358)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox10.TabIndex = 117
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox9.Location = New System.Drawing.Point(511, 320)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox9.TabIndex = 116
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox8.Location = New System.Drawing.Point(511, 282)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox8.TabIndex = 115
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox7.Location = New System.Drawing.Point(511, 244)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox7.TabIndex = 114
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox6.Location = New System.Drawing.Point(511, 206)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox6.TabIndex = 113
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox5.Location = New System.Drawing.Point(511, 168)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox5.TabIndex = 112
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox4.Location = New System.Drawing.Point(511, 130)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox4.TabIndex = 111
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox3.Location = New System.Drawing.Point(511, 92)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox3.TabIndex = 110
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox2.Location = New System.Drawing.Point(511, 54)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox2.TabIndex = 109
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"SMALL", "REGULAR", "LARGE", "BOLD-SMALL", "BOLD-REGULAR", "BOLD-LARG"})
        Me.ComboBox1.Location = New System.Drawing.Point(511, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(101, 21)
        Me.ComboBox1.TabIndex = 108
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(481, 211)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 97
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 362)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 16)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "F5"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(481, 248)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 96
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 316)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "F4"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(481, 286)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox8.TabIndex = 95
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 278)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 16)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "F3"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(481, 324)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox9.TabIndex = 94
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 16)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "F2"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(481, 363)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox10.TabIndex = 93
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(10, 202)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 16)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "F1"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(481, 173)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 92
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "H5"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(481, 135)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 91
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "H4"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(481, 97)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 90
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "H3"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(481, 59)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 89
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "H2"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(481, 21)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 88
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Lbl_Acntno
        '
        Me.Lbl_Acntno.AutoSize = True
        Me.Lbl_Acntno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Acntno.Location = New System.Drawing.Point(10, 12)
        Me.Lbl_Acntno.Name = "Lbl_Acntno"
        Me.Lbl_Acntno.Size = New System.Drawing.Size(25, 16)
        Me.Lbl_Acntno.TabIndex = 10
        Me.Lbl_Acntno.Text = "H1"
        '
        'txtHeader10
        '
        Me.txtHeader10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader10.Location = New System.Drawing.Point(41, 354)
        Me.txtHeader10.MaxLength = 32
        Me.txtHeader10.Multiline = True
        Me.txtHeader10.Name = "txtHeader10"
        Me.txtHeader10.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader10.TabIndex = 9
        '
        'txtHeader9
        '
        Me.txtHeader9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader9.Location = New System.Drawing.Point(41, 315)
        Me.txtHeader9.MaxLength = 32
        Me.txtHeader9.Multiline = True
        Me.txtHeader9.Name = "txtHeader9"
        Me.txtHeader9.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader9.TabIndex = 8
        '
        'txtHeader8
        '
        Me.txtHeader8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader8.Location = New System.Drawing.Point(41, 277)
        Me.txtHeader8.MaxLength = 32
        Me.txtHeader8.Multiline = True
        Me.txtHeader8.Name = "txtHeader8"
        Me.txtHeader8.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader8.TabIndex = 7
        '
        'txtHeader7
        '
        Me.txtHeader7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader7.Location = New System.Drawing.Point(41, 239)
        Me.txtHeader7.MaxLength = 32
        Me.txtHeader7.Multiline = True
        Me.txtHeader7.Name = "txtHeader7"
        Me.txtHeader7.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader7.TabIndex = 6
        '
        'txtHeader6
        '
        Me.txtHeader6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader6.Location = New System.Drawing.Point(41, 202)
        Me.txtHeader6.MaxLength = 32
        Me.txtHeader6.Multiline = True
        Me.txtHeader6.Name = "txtHeader6"
        Me.txtHeader6.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader6.TabIndex = 5
        '
        'txtHeader5
        '
        Me.txtHeader5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader5.Location = New System.Drawing.Point(41, 164)
        Me.txtHeader5.MaxLength = 32
        Me.txtHeader5.Multiline = True
        Me.txtHeader5.Name = "txtHeader5"
        Me.txtHeader5.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader5.TabIndex = 4
        '
        'txtHeader4
        '
        Me.txtHeader4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader4.Location = New System.Drawing.Point(41, 126)
        Me.txtHeader4.MaxLength = 32
        Me.txtHeader4.Multiline = True
        Me.txtHeader4.Name = "txtHeader4"
        Me.txtHeader4.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader4.TabIndex = 3
        '
        'txtHeader3
        '
        Me.txtHeader3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader3.Location = New System.Drawing.Point(41, 88)
        Me.txtHeader3.MaxLength = 32
        Me.txtHeader3.Multiline = True
        Me.txtHeader3.Name = "txtHeader3"
        Me.txtHeader3.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader3.TabIndex = 2
        '
        'txtHeader2
        '
        Me.txtHeader2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader2.Location = New System.Drawing.Point(41, 50)
        Me.txtHeader2.MaxLength = 32
        Me.txtHeader2.Multiline = True
        Me.txtHeader2.Name = "txtHeader2"
        Me.txtHeader2.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader2.TabIndex = 1
        '
        'txtHeader1
        '
        Me.txtHeader1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeader1.Location = New System.Drawing.Point(41, 12)
        Me.txtHeader1.MaxLength = 32
        Me.txtHeader1.Multiline = True
        Me.txtHeader1.Name = "txtHeader1"
        Me.txtHeader1.Size = New System.Drawing.Size(422, 32)
        Me.txtHeader1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(159, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Header"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(646, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Font Size"
        '
        'Btn_Save
        '
        Me.Btn_Save.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Save.Location = New System.Drawing.Point(389, 507)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(72, 29)
        Me.Btn_Save.TabIndex = 12
        Me.Btn_Save.Text = "&SAVE"
        Me.Btn_Save.UseVisualStyleBackColor = False
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblHeading.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHeading.Location = New System.Drawing.Point(250, 37)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(286, 31)
        Me.lblHeading.TabIndex = 76
        Me.lblHeading.TabStop = True
        Me.lblHeading.Text = "HEADER AND FOOTER"
        '
        'Btn_Exit
        '
        Me.Btn_Exit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Btn_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exit.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Exit.Location = New System.Drawing.Point(463, 507)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(73, 29)
        Me.Btn_Exit.TabIndex = 77
        Me.Btn_Exit.Text = "&EXIT"
        Me.Btn_Exit.UseVisualStyleBackColor = False
        '
        'cmbPort
        '
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(765, 1)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(71, 21)
        Me.cmbPort.TabIndex = 80
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripBtnSend})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(864, 25)
        Me.ToolStrip1.TabIndex = 82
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
        'frmHeaderFooter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(864, 569)
        Me.Controls.Add(Me.cmbPort)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHeaderFooter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HEADER AND FOOTER"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtHeader10 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader9 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader8 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader7 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader6 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader5 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader4 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Acntno As System.Windows.Forms.Label
    Friend WithEvents lblHeading As System.Windows.Forms.LinkLabel
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripBtnSend As System.Windows.Forms.ToolStripButton
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class

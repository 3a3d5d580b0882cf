<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pc
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pc))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtMAPY = New System.Windows.Forms.TextBox
        Me.txtMAPX = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMAP = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMONEY = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtESKILLUP = New System.Windows.Forms.TextBox
        Me.txtSKILLUP = New System.Windows.Forms.TextBox
        Me.txtJOB = New System.Windows.Forms.TextBox
        Me.txtFAME = New System.Windows.Forms.TextBox
        Me.txtLVUP = New System.Windows.Forms.TextBox
        Me.txtLV = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSEN = New System.Windows.Forms.TextBox
        Me.txtMEN = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCON = New System.Windows.Forms.TextBox
        Me.txtINT = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDEX = New System.Windows.Forms.TextBox
        Me.txtSTR = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRecordPosition = New System.Windows.Forms.TextBox
        Me.btnMoveLast = New System.Windows.Forms.Button
        Me.btnMoveNext = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnMoveFirst = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnShop = New System.Windows.Forms.Button
        Me.btnItem = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.btnZhuansheng = New System.Windows.Forms.Button
        Me.btnTask = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cboSearch = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboSort = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtMAPY)
        Me.GroupBox1.Controls.Add(Me.txtMAPX)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtMAP)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtMONEY)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtESKILLUP)
        Me.GroupBox1.Controls.Add(Me.txtSKILLUP)
        Me.GroupBox1.Controls.Add(Me.txtJOB)
        Me.GroupBox1.Controls.Add(Me.txtFAME)
        Me.GroupBox1.Controls.Add(Me.txtLVUP)
        Me.GroupBox1.Controls.Add(Me.txtLV)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtSEN)
        Me.GroupBox1.Controls.Add(Me.txtMEN)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtCON)
        Me.GroupBox1.Controls.Add(Me.txtINT)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtDEX)
        Me.GroupBox1.Controls.Add(Me.txtSTR)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(323, 187)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "人物属性"
        '
        'txtMAPY
        '
        Me.txtMAPY.Location = New System.Drawing.Point(279, 158)
        Me.txtMAPY.MaxLength = 3
        Me.txtMAPY.Name = "txtMAPY"
        Me.txtMAPY.Size = New System.Drawing.Size(25, 21)
        Me.txtMAPY.TabIndex = 33
        '
        'txtMAPX
        '
        Me.txtMAPX.Location = New System.Drawing.Point(238, 158)
        Me.txtMAPX.MaxLength = 3
        Me.txtMAPX.Name = "txtMAPX"
        Me.txtMAPX.Size = New System.Drawing.Size(25, 21)
        Me.txtMAPX.TabIndex = 32
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(264, 163)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "Y:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(223, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "X:"
        '
        'txtMAP
        '
        Me.txtMAP.Location = New System.Drawing.Point(196, 158)
        Me.txtMAP.MaxLength = 3
        Me.txtMAP.Name = "txtMAP"
        Me.txtMAP.Size = New System.Drawing.Size(25, 21)
        Me.txtMAP.TabIndex = 29
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(128, 163)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 12)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "所在地图:"
        '
        'txtMONEY
        '
        Me.txtMONEY.Location = New System.Drawing.Point(196, 135)
        Me.txtMONEY.MaxLength = 9
        Me.txtMONEY.Name = "txtMONEY"
        Me.txtMONEY.Size = New System.Drawing.Size(108, 21)
        Me.txtMONEY.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(131, 140)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 12)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "携带金钱:"
        '
        'txtESKILLUP
        '
        Me.txtESKILLUP.Location = New System.Drawing.Point(196, 112)
        Me.txtESKILLUP.MaxLength = 6
        Me.txtESKILLUP.Name = "txtESKILLUP"
        Me.txtESKILLUP.Size = New System.Drawing.Size(42, 21)
        Me.txtESKILLUP.TabIndex = 25
        '
        'txtSKILLUP
        '
        Me.txtSKILLUP.Location = New System.Drawing.Point(196, 89)
        Me.txtSKILLUP.MaxLength = 6
        Me.txtSKILLUP.Name = "txtSKILLUP"
        Me.txtSKILLUP.Size = New System.Drawing.Size(42, 21)
        Me.txtSKILLUP.TabIndex = 24
        '
        'txtJOB
        '
        Me.txtJOB.Location = New System.Drawing.Point(196, 66)
        Me.txtJOB.MaxLength = 2
        Me.txtJOB.Name = "txtJOB"
        Me.txtJOB.Size = New System.Drawing.Size(42, 21)
        Me.txtJOB.TabIndex = 22
        '
        'txtFAME
        '
        Me.txtFAME.Location = New System.Drawing.Point(196, 43)
        Me.txtFAME.MaxLength = 9
        Me.txtFAME.Name = "txtFAME"
        Me.txtFAME.Size = New System.Drawing.Size(108, 21)
        Me.txtFAME.TabIndex = 21
        '
        'txtLVUP
        '
        Me.txtLVUP.Location = New System.Drawing.Point(52, 20)
        Me.txtLVUP.MaxLength = 6
        Me.txtLVUP.Name = "txtLVUP"
        Me.txtLVUP.Size = New System.Drawing.Size(42, 21)
        Me.txtLVUP.TabIndex = 19
        '
        'txtLV
        '
        Me.txtLV.Location = New System.Drawing.Point(196, 20)
        Me.txtLV.MaxLength = 3
        Me.txtLV.Name = "txtLV"
        Me.txtLV.Size = New System.Drawing.Size(42, 21)
        Me.txtLV.TabIndex = 18
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(119, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 12)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "二转技能点:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(119, 94)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 12)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "一转技能点:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 12)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "点数:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(155, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "职业:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(155, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "声望:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(155, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 12)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "等级:"
        '
        'txtSEN
        '
        Me.txtSEN.Location = New System.Drawing.Point(52, 158)
        Me.txtSEN.MaxLength = 6
        Me.txtSEN.Name = "txtSEN"
        Me.txtSEN.Size = New System.Drawing.Size(42, 21)
        Me.txtSEN.TabIndex = 11
        '
        'txtMEN
        '
        Me.txtMEN.Location = New System.Drawing.Point(52, 135)
        Me.txtMEN.MaxLength = 6
        Me.txtMEN.Name = "txtMEN"
        Me.txtMEN.Size = New System.Drawing.Size(42, 21)
        Me.txtMEN.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "精神:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "感觉:"
        '
        'txtCON
        '
        Me.txtCON.Location = New System.Drawing.Point(52, 112)
        Me.txtCON.MaxLength = 6
        Me.txtCON.Name = "txtCON"
        Me.txtCON.Size = New System.Drawing.Size(42, 21)
        Me.txtCON.TabIndex = 7
        '
        'txtINT
        '
        Me.txtINT.Location = New System.Drawing.Point(52, 89)
        Me.txtINT.MaxLength = 6
        Me.txtINT.Name = "txtINT"
        Me.txtINT.Size = New System.Drawing.Size(42, 21)
        Me.txtINT.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "智力:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "体力:"
        '
        'txtDEX
        '
        Me.txtDEX.Location = New System.Drawing.Point(52, 66)
        Me.txtDEX.MaxLength = 6
        Me.txtDEX.Name = "txtDEX"
        Me.txtDEX.Size = New System.Drawing.Size(42, 21)
        Me.txtDEX.TabIndex = 3
        '
        'txtSTR
        '
        Me.txtSTR.Location = New System.Drawing.Point(52, 43)
        Me.txtSTR.MaxLength = 6
        Me.txtSTR.Name = "txtSTR"
        Me.txtSTR.Size = New System.Drawing.Size(42, 21)
        Me.txtSTR.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "敏捷:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "力量:"
        '
        'txtRecordPosition
        '
        Me.txtRecordPosition.Location = New System.Drawing.Point(133, 231)
        Me.txtRecordPosition.Name = "txtRecordPosition"
        Me.txtRecordPosition.ReadOnly = True
        Me.txtRecordPosition.Size = New System.Drawing.Size(85, 21)
        Me.txtRecordPosition.TabIndex = 10
        Me.txtRecordPosition.TabStop = False
        Me.txtRecordPosition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnMoveLast
        '
        Me.btnMoveLast.Location = New System.Drawing.Point(274, 229)
        Me.btnMoveLast.Name = "btnMoveLast"
        Me.btnMoveLast.Size = New System.Drawing.Size(29, 24)
        Me.btnMoveLast.TabIndex = 9
        Me.btnMoveLast.Text = ">|"
        Me.btnMoveLast.UseVisualStyleBackColor = True
        '
        'btnMoveNext
        '
        Me.btnMoveNext.Location = New System.Drawing.Point(239, 229)
        Me.btnMoveNext.Name = "btnMoveNext"
        Me.btnMoveNext.Size = New System.Drawing.Size(29, 24)
        Me.btnMoveNext.TabIndex = 8
        Me.btnMoveNext.Text = ">"
        Me.btnMoveNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(80, 229)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(29, 24)
        Me.btnPrevious.TabIndex = 7
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnMoveFirst
        '
        Me.btnMoveFirst.Location = New System.Drawing.Point(45, 229)
        Me.btnMoveFirst.Name = "btnMoveFirst"
        Me.btnMoveFirst.Size = New System.Drawing.Size(29, 24)
        Me.btnMoveFirst.TabIndex = 6
        Me.btnMoveFirst.Text = "|<"
        Me.btnMoveFirst.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "角色名称:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(203, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ID:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(82, 8)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(115, 21)
        Me.txtName.TabIndex = 4
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(227, 8)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(108, 21)
        Me.txtID.TabIndex = 5
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnUpdate.ForeColor = System.Drawing.Color.Red
        Me.btnUpdate.Location = New System.Drawing.Point(346, 7)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 62)
        Me.btnUpdate.TabIndex = 11
        Me.btnUpdate.Text = "执 行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "修 改"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 342)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(436, 22)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(5, 24)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 30)
        Me.btnNew.TabIndex = 13
        Me.btnNew.Text = "注册账号"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnShop
        '
        Me.btnShop.Location = New System.Drawing.Point(6, 74)
        Me.btnShop.Name = "btnShop"
        Me.btnShop.Size = New System.Drawing.Size(75, 30)
        Me.btnShop.TabIndex = 14
        Me.btnShop.Text = "设置商城币"
        Me.btnShop.UseVisualStyleBackColor = True
        '
        'btnItem
        '
        Me.btnItem.Location = New System.Drawing.Point(6, 124)
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(75, 30)
        Me.btnItem.TabIndex = 15
        Me.btnItem.Text = "发送装备"
        Me.btnItem.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(87, 214)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(179, 12)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "v 1.04 brirelin   QQ群:12345678" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnZhuansheng
        '
        Me.btnZhuansheng.Location = New System.Drawing.Point(6, 174)
        Me.btnZhuansheng.Name = "btnZhuansheng"
        Me.btnZhuansheng.Size = New System.Drawing.Size(75, 30)
        Me.btnZhuansheng.TabIndex = 17
        Me.btnZhuansheng.Text = "人物转生"
        Me.btnZhuansheng.UseVisualStyleBackColor = True
        '
        'btnTask
        '
        Me.btnTask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTask.Location = New System.Drawing.Point(6, 224)
        Me.btnTask.Name = "btnTask"
        Me.btnTask.Size = New System.Drawing.Size(75, 30)
        Me.btnTask.TabIndex = 18
        Me.btnTask.Text = "自制任务"
        Me.btnTask.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnNew)
        Me.GroupBox2.Controls.Add(Me.btnTask)
        Me.GroupBox2.Controls.Add(Me.btnShop)
        Me.GroupBox2.Controls.Add(Me.btnZhuansheng)
        Me.GroupBox2.Controls.Add(Me.btnItem)
        Me.GroupBox2.Location = New System.Drawing.Point(341, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(85, 267)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "其他功能"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtSearch)
        Me.GroupBox3.Controls.Add(Me.cboSearch)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.cboSort)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 255)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 87)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "筛选排序"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(85, 51)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 21)
        Me.txtSearch.TabIndex = 4
        '
        'cboSearch
        '
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"账号", "角色"})
        Me.cboSearch.Location = New System.Drawing.Point(191, 51)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(63, 20)
        Me.cboSearch.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(11, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 12)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "按条件查找:"
        '
        'cboSort
        '
        Me.cboSort.FormattingEnabled = True
        Me.cboSort.Items.AddRange(New Object() {"点数", "力量", "敏捷", "智力", "体力", "精神", "感觉", "等级", "声望", "金钱"})
        Me.cboSort.Location = New System.Drawing.Point(85, 18)
        Me.cboSort.Name = "cboSort"
        Me.cboSort.Size = New System.Drawing.Size(63, 20)
        Me.cboSort.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(11, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "按条件排序:"
        '
        'pc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(436, 364)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtRecordPosition)
        Me.Controls.Add(Me.btnMoveLast)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.btnMoveNext)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnMoveFirst)
        Me.Controls.Add(Me.btnPrevious)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "pc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "希望 简单修改工具 v1.04"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDEX As System.Windows.Forms.TextBox
    Friend WithEvents txtSTR As System.Windows.Forms.TextBox
    Friend WithEvents txtCON As System.Windows.Forms.TextBox
    Friend WithEvents txtINT As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSEN As System.Windows.Forms.TextBox
    Friend WithEvents txtMEN As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLVUP As System.Windows.Forms.TextBox
    Friend WithEvents txtLV As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtJOB As System.Windows.Forms.TextBox
    Friend WithEvents txtFAME As System.Windows.Forms.TextBox
    Friend WithEvents txtESKILLUP As System.Windows.Forms.TextBox
    Friend WithEvents txtSKILLUP As System.Windows.Forms.TextBox
    Friend WithEvents txtMONEY As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtMAP As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtMAPX As System.Windows.Forms.TextBox
    Friend WithEvents txtMAPY As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtRecordPosition As System.Windows.Forms.TextBox
    Friend WithEvents btnMoveLast As System.Windows.Forms.Button
    Friend WithEvents btnMoveNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnMoveFirst As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnShop As System.Windows.Forms.Button
    Friend WithEvents btnItem As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnZhuansheng As System.Windows.Forms.Button
    Friend WithEvents btnTask As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class

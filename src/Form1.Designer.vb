<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnListen = New System.Windows.Forms.Button()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtContent = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPortNo = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtSend = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlSignal = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ipBox = New System.Windows.Forms.TextBox()
        Me.pnlLeft = New System.Windows.Forms.Panel()
        Me.btnMaximize = New System.Windows.Forms.PictureBox()
        Me.btnCart = New System.Windows.Forms.Button()
        Me.btnMinimize = New System.Windows.Forms.PictureBox()
        Me.btnLink = New System.Windows.Forms.Button()
        Me.btnQuit = New System.Windows.Forms.PictureBox()
        Me.pnlTopside = New System.Windows.Forms.Panel()
        Me.pnlFood = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.foodReceive = New System.Windows.Forms.TextBox()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.pnlSelect = New System.Windows.Forms.Panel()
        Me.pnlSignal.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        CType(Me.btnMaximize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnQuit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFood.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnListen
        '
        Me.btnListen.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListen.Location = New System.Drawing.Point(526, 56)
        Me.btnListen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnListen.Name = "btnListen"
        Me.btnListen.Size = New System.Drawing.Size(120, 44)
        Me.btnListen.TabIndex = 0
        Me.btnListen.Text = "监听"
        Me.btnListen.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(526, 106)
        Me.btnSend.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(120, 40)
        Me.btnSend.TabIndex = 13
        Me.btnSend.Text = "发送"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(52, 154)
        Me.txtMessage.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(254, 108)
        Me.txtMessage.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(50, 124)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 21)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "连接信息:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(50, 276)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 21)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "数据内容:"
        '
        'txtContent
        '
        Me.txtContent.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContent.Location = New System.Drawing.Point(52, 314)
        Me.txtContent.Margin = New System.Windows.Forms.Padding(4)
        Me.txtContent.Multiline = True
        Me.txtContent.Name = "txtContent"
        Me.txtContent.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContent.Size = New System.Drawing.Size(254, 136)
        Me.txtContent.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(50, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 21)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "监听端口号:"
        '
        'txtPortNo
        '
        Me.txtPortNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtPortNo.Location = New System.Drawing.Point(52, 60)
        Me.txtPortNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPortNo.Name = "txtPortNo"
        Me.txtPortNo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPortNo.Size = New System.Drawing.Size(70, 35)
        Me.txtPortNo.TabIndex = 6
        Me.txtPortNo.Text = "4000"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'txtSend
        '
        Me.txtSend.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSend.Location = New System.Drawing.Point(422, 154)
        Me.txtSend.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSend.Multiline = True
        Me.txtSend.Name = "txtSend"
        Me.txtSend.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSend.Size = New System.Drawing.Size(223, 295)
        Me.txtSend.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(417, 124)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 21)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "传送数据:"
        '
        'pnlSignal
        '
        Me.pnlSignal.Controls.Add(Me.Label5)
        Me.pnlSignal.Controls.Add(Me.ipBox)
        Me.pnlSignal.Controls.Add(Me.Label1)
        Me.pnlSignal.Controls.Add(Me.txtContent)
        Me.pnlSignal.Controls.Add(Me.Label2)
        Me.pnlSignal.Controls.Add(Me.Label3)
        Me.pnlSignal.Controls.Add(Me.txtPortNo)
        Me.pnlSignal.Controls.Add(Me.txtSend)
        Me.pnlSignal.Controls.Add(Me.Label4)
        Me.pnlSignal.Controls.Add(Me.txtMessage)
        Me.pnlSignal.Controls.Add(Me.btnListen)
        Me.pnlSignal.Controls.Add(Me.btnSend)
        Me.pnlSignal.Location = New System.Drawing.Point(178, 40)
        Me.pnlSignal.Name = "pnlSignal"
        Me.pnlSignal.Size = New System.Drawing.Size(699, 464)
        Me.pnlSignal.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(303, 18)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 21)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "本地IP:"
        '
        'ipBox
        '
        Me.ipBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ipBox.Location = New System.Drawing.Point(308, 60)
        Me.ipBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ipBox.Name = "ipBox"
        Me.ipBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ipBox.Size = New System.Drawing.Size(151, 35)
        Me.ipBox.TabIndex = 11
        Me.ipBox.Text = "169.254.36.167"
        '
        'pnlLeft
        '
        Me.pnlLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.pnlLeft.Controls.Add(Me.btnMaximize)
        Me.pnlLeft.Controls.Add(Me.btnCart)
        Me.pnlLeft.Controls.Add(Me.btnMinimize)
        Me.pnlLeft.Controls.Add(Me.btnLink)
        Me.pnlLeft.Controls.Add(Me.btnQuit)
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(178, 504)
        Me.pnlLeft.TabIndex = 14
        '
        'btnMaximize
        '
        Me.btnMaximize.BackgroundImage = My.Resources.Resources.最大化
        Me.btnMaximize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMaximize.Location = New System.Drawing.Point(92, 0)
        Me.btnMaximize.Name = "btnMaximize"
        Me.btnMaximize.Size = New System.Drawing.Size(40, 40)
        Me.btnMaximize.TabIndex = 2
        Me.btnMaximize.TabStop = False
        '
        'btnCart
        '
        Me.btnCart.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.btnCart.BackgroundImage = My.Resources.Resources.DM_20230415112133_001_1_
        Me.btnCart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCart.FlatAppearance.BorderSize = 0
        Me.btnCart.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnCart.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnCart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCart.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnCart.ForeColor = System.Drawing.SystemColors.Control
        Me.btnCart.Location = New System.Drawing.Point(0, 116)
        Me.btnCart.Name = "btnCart"
        Me.btnCart.Size = New System.Drawing.Size(178, 56)
        Me.btnCart.TabIndex = 0
        Me.btnCart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCart.UseVisualStyleBackColor = False
        '
        'btnMinimize
        '
        Me.btnMinimize.BackgroundImage = My.Resources.Resources.最小化
        Me.btnMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMinimize.Location = New System.Drawing.Point(46, 0)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(40, 40)
        Me.btnMinimize.TabIndex = 1
        Me.btnMinimize.TabStop = False
        '
        'btnLink
        '
        Me.btnLink.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(23, Byte), Integer))
        Me.btnLink.BackgroundImage = My.Resources.Resources.DM_20230416182316_001_1_
        Me.btnLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnLink.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnLink.FlatAppearance.BorderSize = 0
        Me.btnLink.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.btnLink.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLink.Location = New System.Drawing.Point(0, 321)
        Me.btnLink.Name = "btnLink"
        Me.btnLink.Size = New System.Drawing.Size(178, 56)
        Me.btnLink.TabIndex = 13
        Me.btnLink.UseVisualStyleBackColor = False
        '
        'btnQuit
        '
        Me.btnQuit.BackgroundImage = My.Resources.Resources.关闭
        Me.btnQuit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnQuit.Location = New System.Drawing.Point(0, 0)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(40, 40)
        Me.btnQuit.TabIndex = 0
        Me.btnQuit.TabStop = False
        '
        'pnlTopside
        '
        Me.pnlTopside.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlTopside.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlTopside.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTopside.Location = New System.Drawing.Point(178, 0)
        Me.pnlTopside.Name = "pnlTopside"
        Me.pnlTopside.Size = New System.Drawing.Size(700, 40)
        Me.pnlTopside.TabIndex = 11
        '
        'pnlFood
        '
        Me.pnlFood.Controls.Add(Me.PictureBox2)
        Me.pnlFood.Controls.Add(Me.PictureBox1)
        Me.pnlFood.Controls.Add(Me.btnRefresh)
        Me.pnlFood.Controls.Add(Me.btnConfirm)
        Me.pnlFood.Controls.Add(Me.foodReceive)
        Me.pnlFood.Location = New System.Drawing.Point(178, 40)
        Me.pnlFood.Name = "pnlFood"
        Me.pnlFood.Size = New System.Drawing.Size(699, 465)
        Me.pnlFood.TabIndex = 14
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.小当家
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(453, 87)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(246, 259)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.小福贵
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(6, 115)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(173, 231)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(412, 382)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(105, 45)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "刷新"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnConfirm
        '
        Me.btnConfirm.Location = New System.Drawing.Point(153, 382)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(105, 45)
        Me.btnConfirm.TabIndex = 0
        Me.btnConfirm.Text = "收到"
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'foodReceive
        '
        Me.foodReceive.Location = New System.Drawing.Point(183, 14)
        Me.foodReceive.Multiline = True
        Me.foodReceive.Name = "foodReceive"
        Me.foodReceive.Size = New System.Drawing.Size(264, 332)
        Me.foodReceive.TabIndex = 1
        '
        'pnlRight
        '
        Me.pnlRight.Location = New System.Drawing.Point(178, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(699, 502)
        Me.pnlRight.TabIndex = 15
        '
        'pnlSelect
        '
        Me.pnlSelect.BackColor = System.Drawing.Color.Gold
        Me.pnlSelect.Location = New System.Drawing.Point(0, 321)
        Me.pnlSelect.Name = "pnlSelect"
        Me.pnlSelect.Size = New System.Drawing.Size(15, 56)
        Me.pnlSelect.TabIndex = 3
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(878, 504)
        Me.Controls.Add(Me.pnlSignal)
        Me.Controls.Add(Me.pnlFood)
        Me.Controls.Add(Me.pnlTopside)
        Me.Controls.Add(Me.pnlSelect)
        Me.Controls.Add(Me.pnlLeft)
        Me.Controls.Add(Me.pnlRight)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.Text = "出餐端"
        Me.pnlSignal.ResumeLayout(False)
        Me.pnlSignal.PerformLayout()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.btnMaximize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnQuit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFood.ResumeLayout(False)
        Me.pnlFood.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnListen As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtContent As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPortNo As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtSend As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlSignal As System.Windows.Forms.Panel
    Friend WithEvents btnCart As System.Windows.Forms.Button
    Friend WithEvents btnLink As System.Windows.Forms.Button
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents pnlFood As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents foodReceive As System.Windows.Forms.TextBox
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents pnlSelect As System.Windows.Forms.Panel
    Friend WithEvents pnlTopside As System.Windows.Forms.Panel
    Friend WithEvents btnMaximize As System.Windows.Forms.PictureBox
    Friend WithEvents btnMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents btnQuit As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ipBox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class

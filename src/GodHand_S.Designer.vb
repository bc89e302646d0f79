Partial Class GodHand_S
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TreeIcons As System.Windows.Forms.ImageList
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Private nodX As TreeNode
    Private nodX2 As TreeNode
    Private nodX3 As TreeNode
    Private FirstPicUse As String
    Private FirstPicSize As String

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GodHand_S))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TreeIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.TreeView2 = New System.Windows.Forms.TreeView
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TreeFont = New System.Windows.Forms.FontDialog
        Me.SampleIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.ListFont = New System.Windows.Forms.FontDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.FormFont = New System.Windows.Forms.FontDialog
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1028, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources._16_em_cross
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripButton1.Text = "設定を変更しない(&X)"
        Me.ToolStripButton1.ToolTipText = "【システム設定】を終了します"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(159, 22)
        Me.ToolStripButton2.Text = "設定を適用して終了する(&R)"
        Me.ToolStripButton2.ToolTipText = "変更した内容を反映させます"
        '
        'TreeView1
        '
        Me.TreeView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TreeView1.Location = New System.Drawing.Point(8, 34)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(232, 260)
        Me.TreeView1.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1.Location = New System.Drawing.Point(8, 340)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 260)
        Me.Panel1.TabIndex = 4
        Me.Panel1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 141)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 111)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "表示"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox8.Location = New System.Drawing.Point(12, 87)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(185, 16)
        Me.CheckBox8.TabIndex = 10
        Me.CheckBox8.Text = "WEBブラウザツールバーを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox8, "ブラウザ上部にブラウザ操作ツールバーを表示します")
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox7.Location = New System.Drawing.Point(12, 65)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(163, 16)
        Me.CheckBox7.TabIndex = 9
        Me.CheckBox7.Text = "システムツールバーを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox7, "メニュー下部にショートカットツールバーを表示します")
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(231, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "で表示する"
        '
        'ComboBox1
        '
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"0%", "5%", "15%", "30%", "45%", "60%", "75%", "90%", "95%"})
        Me.ComboBox1.Location = New System.Drawing.Point(136, 38)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(89, 20)
        Me.ComboBox1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(10, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "初期起動時の透過率を"
        Me.ToolTip1.SetToolTip(Me.Label1, "初期起動時の画面透明度を設定します")
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox6.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(142, 16)
        Me.CheckBox6.TabIndex = 5
        Me.CheckBox6.Text = "ステータスバーの表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox6, "画面下部にステータスバーを表示します")
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 130)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "設定"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox5.Location = New System.Drawing.Point(12, 106)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(134, 16)
        Me.CheckBox5.TabIndex = 4
        Me.CheckBox5.Text = "常に最小化で起動する"
        Me.ToolTip1.SetToolTip(Me.CheckBox5, "システム起動時、常に最小化で起動します")
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox4.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(134, 16)
        Me.CheckBox4.TabIndex = 3
        Me.CheckBox4.Text = "常に最大化で起動する"
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "システム起動時、常に最大化で起動します")
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox3.Location = New System.Drawing.Point(12, 62)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(289, 16)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "ショートカットの作成時、お知らせのポップアップを禁止する"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "ショートカットの作成時、お知らせのポップアップを禁止します")
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox2.Location = New System.Drawing.Point(12, 40)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(171, 16)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "タスクトレイにアイコンを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "タスクトレイにアイコンを表示します")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox1.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 16)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "前回実行時の画面サイズで起動する"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "前回実行時の画面サイズで起動します")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TreeIcons
        '
        Me.TreeIcons.ImageStream = CType(resources.GetObject("TreeIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TreeIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.TreeIcons.Images.SetKeyName(0, "16-tool-a.png")
        Me.TreeIcons.Images.SetKeyName(1, "16-tool-b.png")
        Me.TreeIcons.Images.SetKeyName(2, "layout.png")
        Me.TreeIcons.Images.SetKeyName(3, "item_add_up.ico")
        Me.TreeIcons.Images.SetKeyName(4, "customize_y.ico")
        Me.TreeIcons.Images.SetKeyName(5, "Icon06.ico")
        Me.TreeIcons.Images.SetKeyName(6, "widget16.gif")
        Me.TreeIcons.Images.SetKeyName(7, "16-em-check.png")
        Me.TreeIcons.Images.SetKeyName(8, "item_div.ico")
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(8, 302)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(170, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "システム情報"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel2.Location = New System.Drawing.Point(277, 299)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(460, 260)
        Me.Panel2.TabIndex = 6
        Me.Panel2.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox14)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.GroupBox3.Controls.Add(Me.CheckBox13)
        Me.GroupBox3.Controls.Add(Me.CheckBox12)
        Me.GroupBox3.Controls.Add(Me.CheckBox11)
        Me.GroupBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox3.Location = New System.Drawing.Point(0, 121)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(450, 130)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "機能"
        '
        'ComboBox14
        '
        Me.ComboBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"Yahoo!オークション標準", "残り時間が短い順", "残り時間が長い順", "現在価格が安い順", "現在価格が高い順", "入札件数が少ない順", "入札件数が多い順"})
        Me.ComboBox14.Location = New System.Drawing.Point(129, 103)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(214, 20)
        Me.ComboBox14.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.ComboBox14, "検索結果の取得方法(順序)を設定します")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label40.Location = New System.Drawing.Point(10, 108)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(115, 12)
        Me.Label40.TabIndex = 16
        Me.Label40.Text = "検索結果の取得モード"
        Me.ToolTip1.SetToolTip(Me.Label40, "検索結果の取得方法(順序)を設定します")
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox14.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(268, 16)
        Me.CheckBox14.TabIndex = 15
        Me.CheckBox14.Text = "検索キャンセル時、お知らせのポップアップを禁止する"
        Me.ToolTip1.SetToolTip(Me.CheckBox14, "検索キャンセル時のポップアップを禁止します")
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox13.Location = New System.Drawing.Point(12, 62)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(245, 16)
        Me.CheckBox13.TabIndex = 14
        Me.CheckBox13.Text = "検索終了時、お知らせのポップアップを禁止する"
        Me.ToolTip1.SetToolTip(Me.CheckBox13, "検索終了時のポップアップを禁止します")
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox12.Location = New System.Drawing.Point(12, 40)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(235, 16)
        Me.CheckBox12.TabIndex = 13
        Me.CheckBox12.Text = "検索失敗時、お知らせポップアップを禁止する"
        Me.ToolTip1.SetToolTip(Me.CheckBox12, "検索失敗時のポップアップを禁止します")
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox11.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(179, 16)
        Me.CheckBox11.TabIndex = 12
        Me.CheckBox11.Text = "検索状況のステータスを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox11, "検索ステータス画面に進捗を現すステータスバーを表示します")
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox10)
        Me.GroupBox4.Controls.Add(Me.CheckBox9)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.ComboBox2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.CheckBox16)
        Me.GroupBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(450, 110)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "設定"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox10.Location = New System.Drawing.Point(12, 86)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(218, 16)
        Me.CheckBox10.TabIndex = 11
        Me.CheckBox10.Text = "カテゴリ検索時、全ての操作を無効にする"
        Me.ToolTip1.SetToolTip(Me.CheckBox10, "カテゴリ検索時はその他一切の操作を禁止します")
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox9.Location = New System.Drawing.Point(12, 64)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(200, 16)
        Me.CheckBox9.TabIndex = 10
        Me.CheckBox9.Text = "カテゴリ検索のキャンセルを有効にする"
        Me.ToolTip1.SetToolTip(Me.CheckBox9, "カテゴリ検索中のキャンセル機能を有効にします")
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(193, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "件"
        '
        'ComboBox2
        '
        Me.ComboBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"10", "15", "20", "25", "30", "35", "40", "45", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox2.Location = New System.Drawing.Point(127, 38)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(60, 20)
        Me.ComboBox2.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Location = New System.Drawing.Point(10, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "検索履歴の保存件数"
        Me.ToolTip1.SetToolTip(Me.Label3, "検索履歴の最大保存数を設定します")
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Checked = True
        Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox16.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(178, 16)
        Me.CheckBox16.TabIndex = 0
        Me.CheckBox16.Text = "起動時、初期カテゴリを取得する"
        Me.ToolTip1.SetToolTip(Me.CheckBox16, "システム起動時、サイトより初期カテゴリを取得します")
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox6)
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel3.Location = New System.Drawing.Point(160, 328)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(460, 260)
        Me.Panel3.TabIndex = 7
        Me.Panel3.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox19)
        Me.GroupBox6.Controls.Add(Me.CheckBox18)
        Me.GroupBox6.Controls.Add(Me.CheckBox17)
        Me.GroupBox6.Controls.Add(Me.CheckBox15)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.ComboBox6)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.ComboBox5)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.ComboBox4)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.ComboBox3)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.CheckBox22)
        Me.GroupBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(450, 239)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "カスタム設定"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox19.Location = New System.Drawing.Point(12, 216)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(206, 16)
        Me.CheckBox19.TabIndex = 21
        Me.CheckBox19.Text = "Escキーでカテゴリ検索をキャンセルする"
        Me.ToolTip1.SetToolTip(Me.CheckBox19, "Escapeキーでの取得キャンセル機能を有効にします")
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox18.Location = New System.Drawing.Point(12, 194)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(290, 16)
        Me.CheckBox18.TabIndex = 20
        Me.CheckBox18.Text = "カテゴリ内の全商品を検索時、確認メッセージを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox18, "カテゴリ内を全て検索する場合、確認を行います")
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox17.Location = New System.Drawing.Point(12, 172)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(218, 16)
        Me.CheckBox17.TabIndex = 19
        Me.CheckBox17.Text = "検索履歴画面のソート機能を有効にする"
        Me.ToolTip1.SetToolTip(Me.CheckBox17, "検索履歴画面のソート機能を有効にします")
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox15.Location = New System.Drawing.Point(12, 150)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(320, 16)
        Me.CheckBox15.TabIndex = 18
        Me.CheckBox15.Text = "検索ページの切替時に、継続検索の確認メッセージを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox15, "検索結果が複数ページ存在する場合、ページ移動毎に確認を行います")
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.Location = New System.Drawing.Point(274, 123)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "秒"
        '
        'ComboBox6
        '
        Me.ComboBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox6.Location = New System.Drawing.Point(201, 118)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(67, 20)
        Me.ComboBox6.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.Location = New System.Drawing.Point(10, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(185, 12)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "検索キャンセルポップアップの表示時間"
        Me.ToolTip1.SetToolTip(Me.Label10, "検索キャンセルのお知らせポップアップ表示時間を設定します(秒)")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.Location = New System.Drawing.Point(251, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "秒"
        '
        'ComboBox5
        '
        Me.ComboBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox5.Location = New System.Drawing.Point(178, 92)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(67, 20)
        Me.ComboBox5.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Location = New System.Drawing.Point(10, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(162, 12)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "検索終了ポップアップの表示時間"
        Me.ToolTip1.SetToolTip(Me.Label8, "検索終了のお知らせポップアップ表示時間を設定します(秒)")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Location = New System.Drawing.Point(206, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "秒"
        '
        'ComboBox4
        '
        Me.ComboBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox4.Location = New System.Drawing.Point(132, 65)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(67, 20)
        Me.ComboBox4.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Location = New System.Drawing.Point(10, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "カテゴリ検索タイムアウト"
        Me.ToolTip1.SetToolTip(Me.Label5, "カテゴリ検索時間の最大値を設定します(秒)")
        '
        'ComboBox3
        '
        Me.ComboBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(93, 38)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(199, 20)
        Me.ComboBox3.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Location = New System.Drawing.Point(35, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "ログインID"
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox22.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(230, 16)
        Me.CheckBox22.TabIndex = 0
        Me.CheckBox22.Text = "起動時、自動的にオークションへログインする"
        Me.ToolTip1.SetToolTip(Me.CheckBox22, "起動時にYahoo!オークションへ規定のユーザでログインします")
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.GroupBox7)
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Location = New System.Drawing.Point(40, 337)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(460, 260)
        Me.Panel4.TabIndex = 8
        Me.Panel4.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.ComboBox10)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.CheckBox23)
        Me.GroupBox7.Controls.Add(Me.CheckBox21)
        Me.GroupBox7.Controls.Add(Me.ComboBox9)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.ComboBox8)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.CheckBox20)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.ComboBox7)
        Me.GroupBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(450, 260)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "設定"
        '
        'TextBox1
        '
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(81, 114)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(343, 19)
        Me.TextBox1.TabIndex = 21
        Me.TextBox1.Text = "http://auctions.yahoo.co.jp/jp/"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label18.Location = New System.Drawing.Point(10, 118)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 12)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "ホームページ"
        Me.ToolTip1.SetToolTip(Me.Label18, "初期ページに表示したいサイトのURLを設定します")
        '
        'ComboBox10
        '
        Me.ComboBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"オークションＩＤ", "オークションタイトル"})
        Me.ComboBox10.Location = New System.Drawing.Point(84, 186)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(176, 20)
        Me.ComboBox10.TabIndex = 24
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label17.Location = New System.Drawing.Point(11, 191)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 12)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "タブのタイトル"
        Me.ToolTip1.SetToolTip(Me.Label17, "商品をブラウザに表示した場合のタブタイトルを選択します")
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox23.Location = New System.Drawing.Point(12, 216)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(219, 16)
        Me.CheckBox23.TabIndex = 25
        Me.CheckBox23.Text = "ブラウザのUserAgentに情報を不可しない"
        Me.ToolTip1.SetToolTip(Me.CheckBox23, "ブラウザの名称とバージョン、ブラウザが動いているOSの情報などを送ります")
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Checked = True
        Me.CheckBox21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox21.Location = New System.Drawing.Point(12, 166)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(248, 16)
        Me.CheckBox21.TabIndex = 23
        Me.CheckBox21.Text = "ステータスバーにアクセスページのURLを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox21, "ステータスバーにアクセス状況を表すメッセージを表示します")
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'ComboBox9
        '
        Me.ComboBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"直接接続", "Windowsの規定値で接続"})
        Me.ComboBox9.Location = New System.Drawing.Point(69, 87)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(204, 20)
        Me.ComboBox9.TabIndex = 20
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label16.Location = New System.Drawing.Point(10, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "接続方法"
        Me.ToolTip1.SetToolTip(Me.Label16, "インターネットへの接続方法を設定します")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label15.Location = New System.Drawing.Point(181, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "秒"
        '
        'ComboBox8
        '
        Me.ComboBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox8.Location = New System.Drawing.Point(108, 60)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(67, 20)
        Me.ComboBox8.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.Location = New System.Drawing.Point(10, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 12)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "接続のタイムアウト"
        Me.ToolTip1.SetToolTip(Me.Label13, "接続時間の最大値を設定します(秒)")
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Checked = True
        Me.CheckBox20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox20.Location = New System.Drawing.Point(12, 144)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(229, 16)
        Me.CheckBox20.TabIndex = 22
        Me.CheckBox20.Text = "ページ取得の進捗プログレスバーを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox20, "ステータスバーにページ取得進捗を現すプログレスバーを表示します")
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(10, 235)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(264, 12)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "UserAgentの変更はWindous再起動後に反映されます"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label14.Location = New System.Drawing.Point(10, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(161, 12)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "規定のブラウザで開く場合の設定"
        Me.ToolTip1.SetToolTip(Me.Label14, "規定のブラウザで開くを選択した時に起動する外部ブラウザを選択します")
        '
        'ComboBox7
        '
        Me.ComboBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"InternetExplorer", "関連付けされているブラウザ"})
        Me.ComboBox7.Location = New System.Drawing.Point(35, 35)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(295, 20)
        Me.ComboBox7.TabIndex = 8
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox8)
        Me.Panel5.Controls.Add(Me.GroupBox5)
        Me.Panel5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel5.Location = New System.Drawing.Point(75, 331)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(460, 260)
        Me.Panel5.TabIndex = 9
        Me.Panel5.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox24)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.CheckBox28)
        Me.GroupBox8.Controls.Add(Me.CheckBox29)
        Me.GroupBox8.Controls.Add(Me.ComboBox11)
        Me.GroupBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(450, 110)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "設定"
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox24.Location = New System.Drawing.Point(12, 85)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(213, 16)
        Me.CheckBox24.TabIndex = 13
        Me.CheckBox24.Text = "初回起動時、親ノードを閉じて表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox24, "全てのノードを閉じた状態にして、最上位のノードのみ表示します")
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label21.Location = New System.Drawing.Point(10, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 12)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "カテゴリの初期アイコン"
        Me.ToolTip1.SetToolTip(Me.Label21, "カテゴリの初期表示アイコンを選択します")
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Checked = True
        Me.CheckBox28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox28.Location = New System.Drawing.Point(12, 41)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(136, 16)
        Me.CheckBox28.TabIndex = 9
        Me.CheckBox28.Text = "ノード間に線を表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox28, "ノード間に親子関係を表す線を表示します")
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Checked = True
        Me.CheckBox29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox29.Location = New System.Drawing.Point(12, 63)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(154, 16)
        Me.CheckBox29.TabIndex = 10
        Me.CheckBox29.Text = "アイコンの変更を有効にする"
        Me.ToolTip1.SetToolTip(Me.CheckBox29, "ツリー右クリックメニューにアイコンの変更を追加します")
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'ComboBox11
        '
        Me.ComboBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"ブック その①", "ブック その②", "ブック その③", "フォルダ その①", "フォルダ その②", "ドア", "へんな虫", "ニコちゃん", "地球", "RSS", "レイヤ", "ショッピングカート", "豆電球"})
        Me.ComboBox11.Location = New System.Drawing.Point(124, 15)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(141, 20)
        Me.ComboBox11.TabIndex = 8
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox30)
        Me.GroupBox5.Controls.Add(Me.CheckBox27)
        Me.GroupBox5.Controls.Add(Me.CheckBox26)
        Me.GroupBox5.Controls.Add(Me.CheckBox25)
        Me.GroupBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox5.Location = New System.Drawing.Point(0, 121)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(450, 108)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "機能"
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox30.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(181, 16)
        Me.CheckBox30.TabIndex = 17
        Me.CheckBox30.Text = "Escキーでカテゴリの再取得を行う"
        Me.ToolTip1.SetToolTip(Me.CheckBox30, "Escapeキーでカテゴリの初期化及び、再取得を行います")
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox27.Location = New System.Drawing.Point(12, 62)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(193, 16)
        Me.CheckBox27.TabIndex = 16
        Me.CheckBox27.Text = "シングルクリックで子ノードを取得する"
        Me.ToolTip1.SetToolTip(Me.CheckBox27, "シングルクリックで下位ノードの取得を行います")
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.Checked = True
        Me.CheckBox26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox26.Location = New System.Drawing.Point(12, 40)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(183, 16)
        Me.CheckBox26.TabIndex = 15
        Me.CheckBox26.Text = "ダブルクリックで子ノードを取得する"
        Me.ToolTip1.SetToolTip(Me.CheckBox26, "ダブルクリックで下位ノードの取得を行います")
        Me.CheckBox26.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Checked = True
        Me.CheckBox25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox25.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(241, 16)
        Me.CheckBox25.TabIndex = 14
        Me.CheckBox25.Text = "子ノード取得時、下位ノードを開いて表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox25, "子ノードを取得した際、取得した子ノードを表示します")
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.GroupBox10)
        Me.Panel6.Controls.Add(Me.GroupBox9)
        Me.Panel6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel6.Location = New System.Drawing.Point(184, 324)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(460, 260)
        Me.Panel6.TabIndex = 10
        Me.Panel6.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TreeView2)
        Me.GroupBox10.Location = New System.Drawing.Point(0, 158)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(450, 99)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "フォント及び色のプレビュー"
        '
        'TreeView2
        '
        Me.TreeView2.Location = New System.Drawing.Point(6, 18)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.Size = New System.Drawing.Size(289, 75)
        Me.TreeView2.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.Button2)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(450, 148)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "フォントおよび色の設定"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(50, 115)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(0, 12)
        Me.Label24.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 97)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(261, 39)
        Me.Label23.TabIndex = 4
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 12)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "ツリーフォント"
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.style
        Me.Button2.Location = New System.Drawing.Point(273, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 40)
        Me.Button2.TabIndex = 2
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(83, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 15)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "000,000,000"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(83, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 15)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "000,000,000"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SampleIcon
        '
        Me.SampleIcon.ImageStream = CType(resources.GetObject("SampleIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SampleIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.SampleIcon.Images.SetKeyName(0, "font_a_b.ico")
        Me.SampleIcon.Images.SetKeyName(1, "font_a_w.ico")
        Me.SampleIcon.Images.SetKeyName(2, "font_b_b.ico")
        Me.SampleIcon.Images.SetKeyName(3, "font_b_w.ico")
        Me.SampleIcon.Images.SetKeyName(4, "font_f_b.ico")
        Me.SampleIcon.Images.SetKeyName(5, "file_pen_g.ico")
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.GroupBox12)
        Me.Panel7.Controls.Add(Me.GroupBox11)
        Me.Panel7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel7.Location = New System.Drawing.Point(229, 302)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(460, 260)
        Me.Panel7.TabIndex = 11
        Me.Panel7.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.ComboBox13)
        Me.GroupBox12.Controls.Add(Me.Label39)
        Me.GroupBox12.Controls.Add(Me.Label28)
        Me.GroupBox12.Controls.Add(Me.CheckBox36)
        Me.GroupBox12.Controls.Add(Me.Label27)
        Me.GroupBox12.Controls.Add(Me.Label26)
        Me.GroupBox12.Controls.Add(Me.ComboBox12)
        Me.GroupBox12.Controls.Add(Me.Label25)
        Me.GroupBox12.Controls.Add(Me.CheckBox35)
        Me.GroupBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox12.Location = New System.Drawing.Point(0, 121)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(450, 130)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "機能"
        '
        'ComboBox13
        '
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"同期的にファイルをダウンロードする（画像の取得を重視）", "非同期的にファイルをダウンロードする（検索の速度を重視）"})
        Me.ComboBox13.Location = New System.Drawing.Point(99, 102)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(337, 20)
        Me.ComboBox13.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.ComboBox13, "商品画像の取得方法を設定します")
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label39.Location = New System.Drawing.Point(10, 107)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(84, 12)
        Me.Label39.TabIndex = 14
        Me.Label39.Text = "画像ダウンロード"
        Me.ToolTip1.SetToolTip(Me.Label39, "商品画像の取得方法を設定します")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label28.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label28.Location = New System.Drawing.Point(10, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(429, 12)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "画像表示／サイズの設定を変更した場合は、現在表示中のリストも含めて初期化されます"
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(235, 18)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(201, 16)
        Me.CheckBox36.TabIndex = 12
        Me.CheckBox36.Text = "商品の取得中はリストを非表示にする"
        Me.CheckBox36.UseVisualStyleBackColor = True
        Me.CheckBox36.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label27.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label27.Location = New System.Drawing.Point(10, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(332, 12)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "商品画像を取得すると、動作環境により検索速度が著しく低下します"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label26.Location = New System.Drawing.Point(138, 43)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 12)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Pixel"
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"25", "50", "75", "100"})
        Me.ComboBox12.Location = New System.Drawing.Point(74, 38)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(58, 20)
        Me.ComboBox12.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ComboBox12, "表示する画像のサイズを選択します")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label25.Location = New System.Drawing.Point(10, 43)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 12)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "画像サイズ"
        Me.ToolTip1.SetToolTip(Me.Label25, "表示する画像のサイズを選択します")
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Checked = True
        Me.CheckBox35.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox35.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(209, 16)
        Me.CheckBox35.TabIndex = 4
        Me.CheckBox35.Text = "リストに取得した商品の画像を表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox35, "リスト取得と同時に画像の取得を行い、リストに取得した画像を表示します")
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox37)
        Me.GroupBox11.Controls.Add(Me.CheckBox34)
        Me.GroupBox11.Controls.Add(Me.CheckBox33)
        Me.GroupBox11.Controls.Add(Me.CheckBox32)
        Me.GroupBox11.Controls.Add(Me.CheckBox31)
        Me.GroupBox11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox11.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(450, 110)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "設定"
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Checked = True
        Me.CheckBox37.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox37.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(287, 16)
        Me.CheckBox37.TabIndex = 3
        Me.CheckBox37.Text = "リストクリックでブラウザに商品画像のプレビューを表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox37, "クリックされた商品の一枚目の画像をブラウザにプレビューとして表示します")
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(184, 16)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(227, 16)
        Me.CheckBox34.TabIndex = 3
        Me.CheckBox34.Text = "ブラウザに表示した項目をチェック状態にする"
        Me.CheckBox34.UseVisualStyleBackColor = True
        Me.CheckBox34.Visible = False
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Checked = True
        Me.CheckBox33.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox33.Location = New System.Drawing.Point(12, 62)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(219, 16)
        Me.CheckBox33.TabIndex = 2
        Me.CheckBox33.Text = "ダブルクリックでページをブラウザに表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox33, "リストダブルクリックにて、該当する商品ページをブラウザに表示します")
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Checked = True
        Me.CheckBox32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox32.Location = New System.Drawing.Point(12, 40)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(187, 16)
        Me.CheckBox32.TabIndex = 1
        Me.CheckBox32.Text = "行毎に背景色を反転して表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox32, "行毎に背景色を反転して表示します")
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Checked = True
        Me.CheckBox31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox31.Location = New System.Drawing.Point(12, 18)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(145, 16)
        Me.CheckBox31.TabIndex = 0
        Me.CheckBox31.Text = "リストに境界線を表示する"
        Me.ToolTip1.SetToolTip(Me.CheckBox31, "リストのセル間に境界線を描画します")
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.GroupBox13)
        Me.Panel8.Controls.Add(Me.GroupBox14)
        Me.Panel8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel8.Location = New System.Drawing.Point(208, 315)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(460, 260)
        Me.Panel8.TabIndex = 12
        Me.Panel8.Visible = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.ListView1)
        Me.GroupBox13.Location = New System.Drawing.Point(0, 158)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(450, 99)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "フォント及び色のプレビュー"
        '
        'ListView1
        '
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(6, 18)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(289, 75)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label34)
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.GroupBox14.Controls.Add(Me.Label30)
        Me.GroupBox14.Controls.Add(Me.Label31)
        Me.GroupBox14.Controls.Add(Me.Button3)
        Me.GroupBox14.Controls.Add(Me.Label33)
        Me.GroupBox14.Controls.Add(Me.Label32)
        Me.GroupBox14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox14.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(450, 148)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "フォントおよび色の設定"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(83, 80)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 15)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "000,000,000"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(50, 115)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(0, 12)
        Me.Label29.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(82, 106)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(261, 30)
        Me.Label30.TabIndex = 4
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 115)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 12)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "リストフォント"
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.style
        Me.Button3.Location = New System.Drawing.Point(343, 104)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(33, 33)
        Me.Button3.TabIndex = 2
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(83, 50)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(87, 15)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "000,000,000"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(83, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 15)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "000,000,000"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.GroupBox15)
        Me.Panel9.Controls.Add(Me.GroupBox16)
        Me.Panel9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel9.Location = New System.Drawing.Point(292, 34)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(460, 260)
        Me.Panel9.TabIndex = 13
        Me.Panel9.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label47)
        Me.GroupBox15.Controls.Add(Me.Label46)
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.GroupBox15.Controls.Add(Me.Label42)
        Me.GroupBox15.Controls.Add(Me.Label41)
        Me.GroupBox15.Location = New System.Drawing.Point(0, 158)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(450, 89)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "システム情報"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(100, 65)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 13)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "AAA"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 65)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(80, 12)
        Me.Label46.TabIndex = 9
        Me.Label46.Text = "電源、バッテリー"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.Location = New System.Drawing.Point(100, 44)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 13)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "XXX * XXX"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(10, 44)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 12)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "ディスプレイサイズ"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(100, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(78, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "WindowsXXX"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(10, 20)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(44, 12)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "OS情報"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label37)
        Me.GroupBox16.Controls.Add(Me.Label38)
        Me.GroupBox16.Controls.Add(Me.Button4)
        Me.GroupBox16.Controls.Add(Me.Label36)
        Me.GroupBox16.Controls.Add(Me.Label35)
        Me.GroupBox16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox16.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(450, 148)
        Me.GroupBox16.TabIndex = 0
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "フォントおよび色の設定"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(12, 97)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(261, 39)
        Me.Label37.TabIndex = 4
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 80)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 12)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "メインフォント"
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.style
        Me.Button4.Location = New System.Drawing.Point(273, 95)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(42, 42)
        Me.Button4.TabIndex = 2
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(83, 50)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(87, 15)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "000,000,000"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(83, 20)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(87, 15)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "000,000,000"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GodHand_S
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GodHand_S"
        Me.Text = "システム設定 - 【神の手 Auction for Yahoo! Professional Edition】"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

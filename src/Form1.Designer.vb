Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents P朝一台_PictureBox_メイン As System.Windows.Forms.PictureBox
    Friend WithEvents P朝一台_Panel_台番号 As System.Windows.Forms.Panel
    Friend WithEvents P朝一台_VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents P朝一台_HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents P朝一台_Panel_メイン As System.Windows.Forms.Panel
    Friend WithEvents P朝一台_Panel_日付 As System.Windows.Forms.Panel
    Friend WithEvents P朝一台_PictureBox_日付 As System.Windows.Forms.PictureBox
    Friend WithEvents P朝一台_PictureBox_台番号 As System.Windows.Forms.PictureBox
    Friend WithEvents P朝一台_Button_保存 As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents P朝一台_Button_1年前を表示 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents P朝一台_Button_1年後を表示 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents P朝一台_Button_台を追加 As System.Windows.Forms.Button
    Friend WithEvents P朝一台_TextBox_台番号 As System.Windows.Forms.TextBox
    Friend WithEvents P朝一台_Button_台を上に移動 As System.Windows.Forms.Button
    Friend WithEvents P朝一台_Button_台を下に移動 As System.Windows.Forms.Button
    Friend WithEvents P朝一台_Button_台を削除 As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents P朝一台_Panel1_Dock用 As System.Windows.Forms.Panel
    Friend WithEvents P朝一台_Panel2_Dock用 As System.Windows.Forms.Panel
    Friend WithEvents P朝一台_Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenu_台番号を変更 As System.Windows.Forms.MenuItem

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.P朝一台_Panel2_Dock用 = New System.Windows.Forms.Panel
        Me.P朝一台_Panel_日付 = New System.Windows.Forms.Panel
        Me.P朝一台_PictureBox_日付 = New System.Windows.Forms.PictureBox
        Me.P朝一台_Button_1年前を表示 = New System.Windows.Forms.Button
        Me.P朝一台_Button_1年後を表示 = New System.Windows.Forms.Button
        Me.P朝一台_VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.P朝一台_HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.Button1 = New System.Windows.Forms.Button
        Me.P朝一台_Panel_メイン = New System.Windows.Forms.Panel
        Me.P朝一台_PictureBox_メイン = New System.Windows.Forms.PictureBox
        Me.P朝一台_Splitter1 = New System.Windows.Forms.Splitter
        Me.P朝一台_Panel1_Dock用 = New System.Windows.Forms.Panel
        Me.P朝一台_Panel_台番号 = New System.Windows.Forms.Panel
        Me.P朝一台_PictureBox_台番号 = New System.Windows.Forms.PictureBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.ContextMenu_台番号を変更 = New System.Windows.Forms.MenuItem
        Me.P朝一台_Button_保存 = New System.Windows.Forms.Button
        Me.P朝一台_Button_台を下に移動 = New System.Windows.Forms.Button
        Me.P朝一台_Button_台を追加 = New System.Windows.Forms.Button
        Me.P朝一台_TextBox_台番号 = New System.Windows.Forms.TextBox
        Me.P朝一台_Button_台を上に移動 = New System.Windows.Forms.Button
        Me.P朝一台_Button_台を削除 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.Button4 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.P朝一台_Panel2_Dock用.SuspendLayout()
        Me.P朝一台_Panel_日付.SuspendLayout()
        CType(Me.P朝一台_PictureBox_日付, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P朝一台_Panel_メイン.SuspendLayout()
        CType(Me.P朝一台_PictureBox_メイン, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P朝一台_Panel1_Dock用.SuspendLayout()
        Me.P朝一台_Panel_台番号.SuspendLayout()
        CType(Me.P朝一台_PictureBox_台番号, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ItemSize = New System.Drawing.Size(48, 17)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(818, 552)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.P朝一台_Panel2_Dock用)
        Me.TabPage1.Controls.Add(Me.P朝一台_Splitter1)
        Me.TabPage1.Controls.Add(Me.P朝一台_Panel1_Dock用)
        Me.TabPage1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(810, 527)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "朝一台データ"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'P朝一台_Panel2_Dock用
        '
        Me.P朝一台_Panel2_Dock用.BackColor = System.Drawing.Color.Black
        Me.P朝一台_Panel2_Dock用.Controls.Add(Me.P朝一台_Panel_日付)
        Me.P朝一台_Panel2_Dock用.Controls.Add(Me.P朝一台_Button_1年前を表示)
        Me.P朝一台_Panel2_Dock用.Controls.Add(Me.P朝一台_Button_1年後を表示)
        Me.P朝一台_Panel2_Dock用.Controls.Add(Me.P朝一台_VScrollBar1)
        Me.P朝一台_Panel2_Dock用.Controls.Add(Me.P朝一台_HScrollBar1)
        Me.P朝一台_Panel2_Dock用.Controls.Add(Me.Button1)
        Me.P朝一台_Panel2_Dock用.Controls.Add(Me.P朝一台_Panel_メイン)
        Me.P朝一台_Panel2_Dock用.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P朝一台_Panel2_Dock用.Location = New System.Drawing.Point(123, 0)
        Me.P朝一台_Panel2_Dock用.Name = "P朝一台_Panel2_Dock用"
        Me.P朝一台_Panel2_Dock用.Size = New System.Drawing.Size(687, 527)
        Me.P朝一台_Panel2_Dock用.TabIndex = 15
        '
        'P朝一台_Panel_日付
        '
        Me.P朝一台_Panel_日付.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_Panel_日付.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Panel_日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P朝一台_Panel_日付.Controls.Add(Me.P朝一台_PictureBox_日付)
        Me.P朝一台_Panel_日付.Cursor = System.Windows.Forms.Cursors.Default
        Me.P朝一台_Panel_日付.Location = New System.Drawing.Point(0, 0)
        Me.P朝一台_Panel_日付.Name = "P朝一台_Panel_日付"
        Me.P朝一台_Panel_日付.Size = New System.Drawing.Size(663, 64)
        Me.P朝一台_Panel_日付.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.P朝一台_Panel_日付, "今日を基準に前10ヶ月、後2ヶ月を表示しています")
        '
        'P朝一台_PictureBox_日付
        '
        Me.P朝一台_PictureBox_日付.BackColor = System.Drawing.Color.White
        Me.P朝一台_PictureBox_日付.Location = New System.Drawing.Point(0, 0)
        Me.P朝一台_PictureBox_日付.Name = "P朝一台_PictureBox_日付"
        Me.P朝一台_PictureBox_日付.Size = New System.Drawing.Size(40, 40)
        Me.P朝一台_PictureBox_日付.TabIndex = 7
        Me.P朝一台_PictureBox_日付.TabStop = False
        Me.ToolTip1.SetToolTip(Me.P朝一台_PictureBox_日付, "今日を基準に前10ヶ月、後2ヶ月を表示しています")
        '
        'P朝一台_Button_1年前を表示
        '
        Me.P朝一台_Button_1年前を表示.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_Button_1年前を表示.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Button_1年前を表示.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_Button_1年前を表示.ImageIndex = 1
        Me.P朝一台_Button_1年前を表示.Location = New System.Drawing.Point(663, 0)
        Me.P朝一台_Button_1年前を表示.Name = "P朝一台_Button_1年前を表示"
        Me.P朝一台_Button_1年前を表示.Size = New System.Drawing.Size(24, 32)
        Me.P朝一台_Button_1年前を表示.TabIndex = 12
        Me.P朝一台_Button_1年前を表示.TabStop = False
        Me.P朝一台_Button_1年前を表示.Text = "▲"
        Me.ToolTip1.SetToolTip(Me.P朝一台_Button_1年前を表示, "1年前を表示")
        Me.P朝一台_Button_1年前を表示.UseVisualStyleBackColor = False
        '
        'P朝一台_Button_1年後を表示
        '
        Me.P朝一台_Button_1年後を表示.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_Button_1年後を表示.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Button_1年後を表示.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_Button_1年後を表示.Location = New System.Drawing.Point(663, 32)
        Me.P朝一台_Button_1年後を表示.Name = "P朝一台_Button_1年後を表示"
        Me.P朝一台_Button_1年後を表示.Size = New System.Drawing.Size(24, 32)
        Me.P朝一台_Button_1年後を表示.TabIndex = 12
        Me.P朝一台_Button_1年後を表示.TabStop = False
        Me.P朝一台_Button_1年後を表示.Text = "▼"
        Me.ToolTip1.SetToolTip(Me.P朝一台_Button_1年後を表示, "1年後を表示")
        Me.P朝一台_Button_1年後を表示.UseVisualStyleBackColor = False
        '
        'P朝一台_VScrollBar1
        '
        Me.P朝一台_VScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_VScrollBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_VScrollBar1.LargeChange = 7
        Me.P朝一台_VScrollBar1.Location = New System.Drawing.Point(663, 64)
        Me.P朝一台_VScrollBar1.Name = "P朝一台_VScrollBar1"
        Me.P朝一台_VScrollBar1.Size = New System.Drawing.Size(24, 439)
        Me.P朝一台_VScrollBar1.TabIndex = 4
        '
        'P朝一台_HScrollBar1
        '
        Me.P朝一台_HScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_HScrollBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_HScrollBar1.LargeChange = 7
        Me.P朝一台_HScrollBar1.Location = New System.Drawing.Point(0, 503)
        Me.P朝一台_HScrollBar1.Name = "P朝一台_HScrollBar1"
        Me.P朝一台_HScrollBar1.Size = New System.Drawing.Size(663, 24)
        Me.P朝一台_HScrollBar1.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.Enabled = False
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(663, 503)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 24)
        Me.Button1.TabIndex = 11
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = False
        '
        'P朝一台_Panel_メイン
        '
        Me.P朝一台_Panel_メイン.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_Panel_メイン.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.P朝一台_Panel_メイン.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P朝一台_Panel_メイン.Controls.Add(Me.P朝一台_PictureBox_メイン)
        Me.P朝一台_Panel_メイン.Cursor = System.Windows.Forms.Cursors.Default
        Me.P朝一台_Panel_メイン.Location = New System.Drawing.Point(0, 64)
        Me.P朝一台_Panel_メイン.Name = "P朝一台_Panel_メイン"
        Me.P朝一台_Panel_メイン.Size = New System.Drawing.Size(663, 460)
        Me.P朝一台_Panel_メイン.TabIndex = 0
        '
        'P朝一台_PictureBox_メイン
        '
        Me.P朝一台_PictureBox_メイン.BackColor = System.Drawing.Color.White
        Me.P朝一台_PictureBox_メイン.BackgroundImage = CType(resources.GetObject("P朝一台_PictureBox_メイン.BackgroundImage"), System.Drawing.Image)
        Me.P朝一台_PictureBox_メイン.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_PictureBox_メイン.Location = New System.Drawing.Point(0, 0)
        Me.P朝一台_PictureBox_メイン.Name = "P朝一台_PictureBox_メイン"
        Me.P朝一台_PictureBox_メイン.Size = New System.Drawing.Size(48, 48)
        Me.P朝一台_PictureBox_メイン.TabIndex = 7
        Me.P朝一台_PictureBox_メイン.TabStop = False
        Me.ToolTip1.SetToolTip(Me.P朝一台_PictureBox_メイン, "クリックする度に「台の状態」が変わります")
        '
        'P朝一台_Splitter1
        '
        Me.P朝一台_Splitter1.BackColor = System.Drawing.SystemColors.Control
        Me.P朝一台_Splitter1.Location = New System.Drawing.Point(120, 0)
        Me.P朝一台_Splitter1.MinSize = 64
        Me.P朝一台_Splitter1.Name = "P朝一台_Splitter1"
        Me.P朝一台_Splitter1.Size = New System.Drawing.Size(3, 527)
        Me.P朝一台_Splitter1.TabIndex = 14
        Me.P朝一台_Splitter1.TabStop = False
        '
        'P朝一台_Panel1_Dock用
        '
        Me.P朝一台_Panel1_Dock用.BackColor = System.Drawing.Color.Black
        Me.P朝一台_Panel1_Dock用.Controls.Add(Me.P朝一台_Panel_台番号)
        Me.P朝一台_Panel1_Dock用.Controls.Add(Me.P朝一台_Button_保存)
        Me.P朝一台_Panel1_Dock用.Controls.Add(Me.P朝一台_Button_台を下に移動)
        Me.P朝一台_Panel1_Dock用.Controls.Add(Me.P朝一台_Button_台を追加)
        Me.P朝一台_Panel1_Dock用.Controls.Add(Me.P朝一台_TextBox_台番号)
        Me.P朝一台_Panel1_Dock用.Controls.Add(Me.P朝一台_Button_台を上に移動)
        Me.P朝一台_Panel1_Dock用.Controls.Add(Me.P朝一台_Button_台を削除)
        Me.P朝一台_Panel1_Dock用.Dock = System.Windows.Forms.DockStyle.Left
        Me.P朝一台_Panel1_Dock用.Location = New System.Drawing.Point(0, 0)
        Me.P朝一台_Panel1_Dock用.Name = "P朝一台_Panel1_Dock用"
        Me.P朝一台_Panel1_Dock用.Size = New System.Drawing.Size(120, 527)
        Me.P朝一台_Panel1_Dock用.TabIndex = 13
        '
        'P朝一台_Panel_台番号
        '
        Me.P朝一台_Panel_台番号.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_Panel_台番号.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Panel_台番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P朝一台_Panel_台番号.Controls.Add(Me.P朝一台_PictureBox_台番号)
        Me.P朝一台_Panel_台番号.Location = New System.Drawing.Point(0, 64)
        Me.P朝一台_Panel_台番号.Name = "P朝一台_Panel_台番号"
        Me.P朝一台_Panel_台番号.Size = New System.Drawing.Size(120, 439)
        Me.P朝一台_Panel_台番号.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.P朝一台_Panel_台番号, "台番号を選択して下さい。台番号の変更は右クリック。")
        '
        'P朝一台_PictureBox_台番号
        '
        Me.P朝一台_PictureBox_台番号.BackColor = System.Drawing.Color.White
        Me.P朝一台_PictureBox_台番号.ContextMenu = Me.ContextMenu1
        Me.P朝一台_PictureBox_台番号.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_PictureBox_台番号.Location = New System.Drawing.Point(0, 0)
        Me.P朝一台_PictureBox_台番号.Name = "P朝一台_PictureBox_台番号"
        Me.P朝一台_PictureBox_台番号.Size = New System.Drawing.Size(40, 40)
        Me.P朝一台_PictureBox_台番号.TabIndex = 7
        Me.P朝一台_PictureBox_台番号.TabStop = False
        Me.ToolTip1.SetToolTip(Me.P朝一台_PictureBox_台番号, "台番号を選択して下さい。台番号の変更は右クリック。")
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ContextMenu_台番号を変更})
        '
        'ContextMenu_台番号を変更
        '
        Me.ContextMenu_台番号を変更.Index = 0
        Me.ContextMenu_台番号を変更.Text = "台番号を変更"
        '
        'P朝一台_Button_保存
        '
        Me.P朝一台_Button_保存.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_Button_保存.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Button_保存.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_Button_保存.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.P朝一台_Button_保存.Location = New System.Drawing.Point(0, 503)
        Me.P朝一台_Button_保存.Name = "P朝一台_Button_保存"
        Me.P朝一台_Button_保存.Size = New System.Drawing.Size(120, 24)
        Me.P朝一台_Button_保存.TabIndex = 6
        Me.P朝一台_Button_保存.TabStop = False
        Me.P朝一台_Button_保存.Text = "保存"
        Me.ToolTip1.SetToolTip(Me.P朝一台_Button_保存, "データを保存します")
        Me.P朝一台_Button_保存.UseVisualStyleBackColor = False
        '
        'P朝一台_Button_台を下に移動
        '
        Me.P朝一台_Button_台を下に移動.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Button_台を下に移動.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_Button_台を下に移動.Location = New System.Drawing.Point(0, 24)
        Me.P朝一台_Button_台を下に移動.Name = "P朝一台_Button_台を下に移動"
        Me.P朝一台_Button_台を下に移動.Size = New System.Drawing.Size(24, 24)
        Me.P朝一台_Button_台を下に移動.TabIndex = 12
        Me.P朝一台_Button_台を下に移動.TabStop = False
        Me.P朝一台_Button_台を下に移動.Text = "▼"
        Me.ToolTip1.SetToolTip(Me.P朝一台_Button_台を下に移動, "下記の台を下に移動します")
        Me.P朝一台_Button_台を下に移動.UseVisualStyleBackColor = False
        '
        'P朝一台_Button_台を追加
        '
        Me.P朝一台_Button_台を追加.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_Button_台を追加.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Button_台を追加.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_Button_台を追加.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.P朝一台_Button_台を追加.Location = New System.Drawing.Point(24, 0)
        Me.P朝一台_Button_台を追加.Name = "P朝一台_Button_台を追加"
        Me.P朝一台_Button_台を追加.Size = New System.Drawing.Size(96, 24)
        Me.P朝一台_Button_台を追加.TabIndex = 9
        Me.P朝一台_Button_台を追加.TabStop = False
        Me.P朝一台_Button_台を追加.Text = "追加"
        Me.ToolTip1.SetToolTip(Me.P朝一台_Button_台を追加, "下記の台を追加します")
        Me.P朝一台_Button_台を追加.UseVisualStyleBackColor = False
        '
        'P朝一台_TextBox_台番号
        '
        Me.P朝一台_TextBox_台番号.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_TextBox_台番号.BackColor = System.Drawing.Color.White
        Me.P朝一台_TextBox_台番号.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.P朝一台_TextBox_台番号.Location = New System.Drawing.Point(0, 48)
        Me.P朝一台_TextBox_台番号.MaxLength = 20
        Me.P朝一台_TextBox_台番号.Name = "P朝一台_TextBox_台番号"
        Me.P朝一台_TextBox_台番号.Size = New System.Drawing.Size(120, 19)
        Me.P朝一台_TextBox_台番号.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.P朝一台_TextBox_台番号, "台番号を入力して下さい（20文字以内）")
        '
        'P朝一台_Button_台を上に移動
        '
        Me.P朝一台_Button_台を上に移動.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Button_台を上に移動.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_Button_台を上に移動.ImageIndex = 1
        Me.P朝一台_Button_台を上に移動.Location = New System.Drawing.Point(0, 0)
        Me.P朝一台_Button_台を上に移動.Name = "P朝一台_Button_台を上に移動"
        Me.P朝一台_Button_台を上に移動.Size = New System.Drawing.Size(24, 24)
        Me.P朝一台_Button_台を上に移動.TabIndex = 12
        Me.P朝一台_Button_台を上に移動.TabStop = False
        Me.P朝一台_Button_台を上に移動.Text = "▲"
        Me.ToolTip1.SetToolTip(Me.P朝一台_Button_台を上に移動, "下記の台を上に移動します")
        Me.P朝一台_Button_台を上に移動.UseVisualStyleBackColor = False
        '
        'P朝一台_Button_台を削除
        '
        Me.P朝一台_Button_台を削除.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.P朝一台_Button_台を削除.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.P朝一台_Button_台を削除.Cursor = System.Windows.Forms.Cursors.Hand
        Me.P朝一台_Button_台を削除.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.P朝一台_Button_台を削除.Location = New System.Drawing.Point(24, 24)
        Me.P朝一台_Button_台を削除.Name = "P朝一台_Button_台を削除"
        Me.P朝一台_Button_台を削除.Size = New System.Drawing.Size(96, 24)
        Me.P朝一台_Button_台を削除.TabIndex = 9
        Me.P朝一台_Button_台を削除.TabStop = False
        Me.P朝一台_Button_台を削除.Text = "削除"
        Me.ToolTip1.SetToolTip(Me.P朝一台_Button_台を削除, "下記の台を削除します")
        Me.P朝一台_Button_台を削除.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.PictureBox7)
        Me.TabPage2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(810, 527)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ご購入前にお読みください"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.Image = My.Resources.Resources.データの取り方1
        Me.PictureBox7.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(788, 6840)
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Panel6)
        Me.TabPage3.Controls.Add(Me.PictureBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(810, 527)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "データの取り方・大当たり理論"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BackgroundImage = My.Resources.Resources.P_Data_ロゴ
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.RichTextBox2)
        Me.Panel6.Controls.Add(Me.RichTextBox1)
        Me.Panel6.Location = New System.Drawing.Point(146, 66)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(508, 375)
        Me.Panel6.TabIndex = 3
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.ForeColor = System.Drawing.Color.Red
        Me.RichTextBox2.Location = New System.Drawing.Point(65, 307)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(423, 50)
        Me.RichTextBox2.TabIndex = 2
        Me.RichTextBox2.Text = "・本ソフトの試用制限が解除され、複数台のデータを記録出来るようになります。" & Global.Microsoft.VisualBasic.ChrW(10) & "・作者が勝率9割で勝ち続けた「データの取り方」を詳しく説明します。" & Global.Microsoft.VisualBasic.ChrW(10) & "・「大当たり理論」を詳しく説明します。"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Red
        Me.RichTextBox1.Location = New System.Drawing.Point(65, 19)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(423, 37)
        Me.RichTextBox1.TabIndex = 2
        Me.RichTextBox1.Text = "※ こちらの内容は「ご購入後」にお読みいただけます。" & Global.Microsoft.VisualBasic.ChrW(10) & "※ ご購入後は、画面上部のメニューから、「ヘルプ」→「シリアルキー登録」を行って下さい。"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.Enabled = False
        Me.PictureBox6.Image = My.Resources.Resources.データの取り方2
        Me.PictureBox6.Location = New System.Drawing.Point(2, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(787, 1981)
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Controls.Add(Me.PictureBox1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 21)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(810, 527)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "ソフトの操作方法"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = My.Resources.Resources.ソフトの操作方法
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(788, 521)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem9})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.MenuItem6, Me.MenuItem3, Me.MenuItem2, Me.MenuItem4, Me.MenuItem8, Me.MenuItem10})
        Me.MenuItem1.Text = "ファイル(&F)"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuItem7.Text = "保存(&S)"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "読み込み"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 3
        Me.MenuItem2.Text = "書き出し"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.Text = "クリア"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "-"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 6
        Me.MenuItem10.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
        Me.MenuItem10.Text = "終了(&X)"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem11})
        Me.MenuItem9.Text = "ヘルプ(&H)"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "バージョン・登録情報(&A)..."
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 1
        Me.MenuItem11.Text = "シリアルキー登録"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(718, 64)
        Me.Panel2.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Panel2, "今日を基準に前10ヶ月、後2ヶ月を表示しています")
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "今日を基準に前10ヶ月、後2ヶ月を表示しています")
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.ImageIndex = 1
        Me.Button2.Location = New System.Drawing.Point(718, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(24, 32)
        Me.Button2.TabIndex = 12
        Me.Button2.TabStop = False
        Me.Button2.Text = "▲"
        Me.ToolTip1.SetToolTip(Me.Button2, "1年前を表示")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Location = New System.Drawing.Point(718, 32)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 32)
        Me.Button3.TabIndex = 12
        Me.Button3.TabStop = False
        Me.Button3.Text = "▼"
        Me.ToolTip1.SetToolTip(Me.Button3, "1年後を表示")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.PictureBox4)
        Me.Panel5.Location = New System.Drawing.Point(0, 64)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(64, 393)
        Me.Panel5.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Panel5, "台番号を選択して下さい。台番号の変更は右クリック。")
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.ContextMenu = Me.ContextMenu1
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "台番号を選択して下さい。台番号の変更は右クリック。")
        '
        'Button5
        '
        Me.Button5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.Location = New System.Drawing.Point(0, 457)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 24)
        Me.Button5.TabIndex = 6
        Me.Button5.TabStop = False
        Me.Button5.Text = "保存"
        Me.ToolTip1.SetToolTip(Me.Button5, "データを保存します")
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.Location = New System.Drawing.Point(0, 24)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 24)
        Me.Button6.TabIndex = 12
        Me.Button6.TabStop = False
        Me.Button6.Text = "▼"
        Me.ToolTip1.SetToolTip(Me.Button6, "下記の台を下に移動します")
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(24, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 24)
        Me.Button7.TabIndex = 9
        Me.Button7.TabStop = False
        Me.Button7.Text = "追加"
        Me.ToolTip1.SetToolTip(Me.Button7, "下記の台を追加します")
        Me.Button7.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(0, 48)
        Me.TextBox1.MaxLength = 20
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(64, 19)
        Me.TextBox1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TextBox1, "台番号を入力して下さい（8文字以内）")
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.ImageIndex = 1
        Me.Button8.Location = New System.Drawing.Point(0, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 24)
        Me.Button8.TabIndex = 12
        Me.Button8.TabStop = False
        Me.Button8.Text = "▲"
        Me.ToolTip1.SetToolTip(Me.Button8, "下記の台を上に移動します")
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button9.Location = New System.Drawing.Point(24, 24)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 24)
        Me.Button9.TabIndex = 9
        Me.Button9.TabStop = False
        Me.Button9.Text = "削除"
        Me.ToolTip1.SetToolTip(Me.Button9, "下記の台を削除します")
        Me.Button9.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "クリックする度に「台の状態」が変わります")
        '
        'TabPage4
        '
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Controls.Add(Me.Splitter1)
        Me.TabPage4.Controls.Add(Me.Panel4)
        Me.TabPage4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(809, 478)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "朝一台データ"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.VScrollBar1)
        Me.Panel1.Controls.Add(Me.HScrollBar1)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(67, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(742, 478)
        Me.Panel1.TabIndex = 15
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VScrollBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VScrollBar1.LargeChange = 7
        Me.VScrollBar1.Location = New System.Drawing.Point(718, 64)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(24, 390)
        Me.VScrollBar1.TabIndex = 4
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HScrollBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HScrollBar1.LargeChange = 7
        Me.HScrollBar1.Location = New System.Drawing.Point(0, 454)
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(718, 24)
        Me.HScrollBar1.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.Enabled = False
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Location = New System.Drawing.Point(718, 454)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 24)
        Me.Button4.TabIndex = 11
        Me.Button4.TabStop = False
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel3.Location = New System.Drawing.Point(0, 64)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(718, 390)
        Me.Panel3.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.Control
        Me.Splitter1.Location = New System.Drawing.Point(64, 0)
        Me.Splitter1.MinSize = 64
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 478)
        Me.Splitter1.TabIndex = 14
        Me.Splitter1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Button5)
        Me.Panel4.Controls.Add(Me.Button6)
        Me.Panel4.Controls.Add(Me.Button7)
        Me.Panel4.Controls.Add(Me.TextBox1)
        Me.Panel4.Controls.Add(Me.Button8)
        Me.Panel4.Controls.Add(Me.Button9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(64, 478)
        Me.Panel4.TabIndex = 13
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.PictureBox5)
        Me.TabPage5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(809, 478)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "データの取り方"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.Image = My.Resources.Resources.データの取り方1
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(788, 1001)
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 21)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(809, 478)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "TabPage3"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(818, 552)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(400, 300)
        Me.Name = "Form1"
        Me.Text = "パチンコ攻略データ帳（プロ用） -Ver.1.0.4-"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.P朝一台_Panel2_Dock用.ResumeLayout(False)
        Me.P朝一台_Panel_日付.ResumeLayout(False)
        CType(Me.P朝一台_PictureBox_日付, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P朝一台_Panel_メイン.ResumeLayout(False)
        CType(Me.P朝一台_PictureBox_メイン, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P朝一台_Panel1_Dock用.ResumeLayout(False)
        Me.P朝一台_Panel1_Dock用.PerformLayout()
        Me.P朝一台_Panel_台番号.ResumeLayout(False)
        CType(Me.P朝一台_PictureBox_台番号, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

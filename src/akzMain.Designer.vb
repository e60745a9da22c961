<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class akzMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(akzMain))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.ManuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNewWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNewFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAutoOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAppEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.選手PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPalyerAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNowAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuName = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPlayerDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuData = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPlayerCle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuBefor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAfter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuOption = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHelpFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuVer = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabBox = New System.Windows.Forms.TabControl()
        Me.Page0 = New System.Windows.Forms.TabPage()
        Me.ListBox0 = New System.Windows.Forms.ListBox()
        Me.MenuPop = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PopAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.PopBar0 = New System.Windows.Forms.ToolStripSeparator()
        Me.PopReName = New System.Windows.Forms.ToolStripMenuItem()
        Me.Page1 = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Box0 = New System.Windows.Forms.GroupBox()
        Me.NumSimHit = New System.Windows.Forms.NumericUpDown()
        Me.NumSimDasu = New System.Windows.Forms.NumericUpDown()
        Me.NumSimDaseki = New System.Windows.Forms.NumericUpDown()
        Me.NumNowHit = New System.Windows.Forms.NumericUpDown()
        Me.NumNowDasu = New System.Windows.Forms.NumericUpDown()
        Me.NumNowDaseki = New System.Windows.Forms.NumericUpDown()
        Me.LblSumDaseki = New System.Windows.Forms.Label()
        Me.LblDaseki = New System.Windows.Forms.Label()
        Me.LblSumDasu = New System.Windows.Forms.Label()
        Me.LblSumHit = New System.Windows.Forms.Label()
        Me.LblAvg2 = New System.Windows.Forms.Label()
        Me.LblAvg1 = New System.Windows.Forms.Label()
        Me.LblAvg0 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblHit = New System.Windows.Forms.Label()
        Me.LblDasu = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ScrlAVG = New System.Windows.Forms.HScrollBar()
        Me.Box1 = New System.Windows.Forms.GroupBox()
        Me.NumSimJisekiten = New System.Windows.Forms.NumericUpDown()
        Me.NumSimIng = New System.Windows.Forms.NumericUpDown()
        Me.NumNowJisekiten = New System.Windows.Forms.NumericUpDown()
        Me.NumNowIng = New System.Windows.Forms.NumericUpDown()
        Me.LblIngB = New System.Windows.Forms.Label()
        Me.LblJisekiten = New System.Windows.Forms.Label()
        Me.LblIngA = New System.Windows.Forms.Label()
        Me.LblEra2 = New System.Windows.Forms.Label()
        Me.LblEra1 = New System.Windows.Forms.Label()
        Me.LblEra0 = New System.Windows.Forms.Label()
        Me.CmbSimIng = New System.Windows.Forms.ComboBox()
        Me.CmbNowIng = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblInnins = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ScrlERA = New System.Windows.Forms.HScrollBar()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Status = New System.Windows.Forms.StatusStrip()
        Me.STB_Mode = New System.Windows.Forms.ToolStripStatusLabel()
        Me.STB_List = New System.Windows.Forms.ToolStripStatusLabel()
        Me.STB_Rulu = New System.Windows.Forms.ToolStripStatusLabel()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.MainMenu.SuspendLayout()
        Me.TabBox.SuspendLayout()
        Me.Page0.SuspendLayout()
        Me.MenuPop.SuspendLayout()
        Me.Page1.SuspendLayout()
        Me.Box0.SuspendLayout()
        CType(Me.NumSimHit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSimDasu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSimDaseki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNowHit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNowDasu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNowDaseki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Box1.SuspendLayout()
        CType(Me.NumSimJisekiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumSimIng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNowJisekiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumNowIng, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Status.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManuFile, Me.選手PToolStripMenuItem, Me.MenuData, Me.MenuView, Me.MenuHelp})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MainMenu.Size = New System.Drawing.Size(554, 24)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MenuStrip1"
        '
        'ManuFile
        '
        Me.ManuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuNewWindow, Me.MenuNewFile, Me.ToolStripSeparator2, Me.MenuFileOpen, Me.ToolStripSeparator3, Me.MenuFileSave, Me.MenuFileSaveAs, Me.ToolStripSeparator6, Me.MenuAutoOpen, Me.ToolStripSeparator1, Me.MenuAppEnd})
        Me.ManuFile.Name = "ManuFile"
        Me.ManuFile.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ManuFile.Size = New System.Drawing.Size(65, 20)
        Me.ManuFile.Text = "ファイル(&F)"
        '
        'MenuNewWindow
        '
        Me.MenuNewWindow.Image = My.Resources.Resources.Akz
        Me.MenuNewWindow.Name = "MenuNewWindow"
        Me.MenuNewWindow.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.MenuNewWindow.Size = New System.Drawing.Size(210, 22)
        Me.MenuNewWindow.Text = "新規作成(&W)"
        '
        'MenuNewFile
        '
        Me.MenuNewFile.Image = CType(resources.GetObject("MenuNewFile.Image"), System.Drawing.Image)
        Me.MenuNewFile.Name = "MenuNewFile"
        Me.MenuNewFile.Size = New System.Drawing.Size(210, 22)
        Me.MenuNewFile.Text = "新規ファイル(&N)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(207, 6)
        '
        'MenuFileOpen
        '
        Me.MenuFileOpen.Image = CType(resources.GetObject("MenuFileOpen.Image"), System.Drawing.Image)
        Me.MenuFileOpen.Name = "MenuFileOpen"
        Me.MenuFileOpen.Size = New System.Drawing.Size(210, 22)
        Me.MenuFileOpen.Text = "開く(&O)..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(207, 6)
        '
        'MenuFileSave
        '
        Me.MenuFileSave.Image = CType(resources.GetObject("MenuFileSave.Image"), System.Drawing.Image)
        Me.MenuFileSave.Name = "MenuFileSave"
        Me.MenuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuFileSave.Size = New System.Drawing.Size(210, 22)
        Me.MenuFileSave.Text = "上書き保存(&S)"
        '
        'MenuFileSaveAs
        '
        Me.MenuFileSaveAs.Name = "MenuFileSaveAs"
        Me.MenuFileSaveAs.Size = New System.Drawing.Size(210, 22)
        Me.MenuFileSaveAs.Text = "名前を付けて保存(&A)..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(207, 6)
        '
        'MenuAutoOpen
        '
        Me.MenuAutoOpen.Name = "MenuAutoOpen"
        Me.MenuAutoOpen.Size = New System.Drawing.Size(210, 22)
        Me.MenuAutoOpen.Text = "次回起動時ファイルを開く(&R)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(207, 6)
        '
        'MenuAppEnd
        '
        Me.MenuAppEnd.Name = "MenuAppEnd"
        Me.MenuAppEnd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.MenuAppEnd.Size = New System.Drawing.Size(210, 22)
        Me.MenuAppEnd.Text = "終了(&X)"
        '
        '選手PToolStripMenuItem
        '
        Me.選手PToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPalyerAdd, Me.MenuNowAdd, Me.ToolStripSeparator4, Me.MenuName, Me.MenuPlayerDel})
        Me.選手PToolStripMenuItem.Name = "選手PToolStripMenuItem"
        Me.選手PToolStripMenuItem.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.選手PToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.選手PToolStripMenuItem.Text = "データ(&D)"
        '
        'MenuPalyerAdd
        '
        Me.MenuPalyerAdd.Name = "MenuPalyerAdd"
        Me.MenuPalyerAdd.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.MenuPalyerAdd.Size = New System.Drawing.Size(205, 22)
        Me.MenuPalyerAdd.Text = "選手名を追加(&N)..."
        '
        'MenuNowAdd
        '
        Me.MenuNowAdd.Name = "MenuNowAdd"
        Me.MenuNowAdd.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.MenuNowAdd.Size = New System.Drawing.Size(205, 22)
        Me.MenuNowAdd.Text = "選手データを追加(&D)..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(202, 6)
        '
        'MenuName
        '
        Me.MenuName.Enabled = False
        Me.MenuName.Name = "MenuName"
        Me.MenuName.Size = New System.Drawing.Size(205, 22)
        Me.MenuName.Text = "選手名を変更(&C)..."
        '
        'MenuPlayerDel
        '
        Me.MenuPlayerDel.Enabled = False
        Me.MenuPlayerDel.Name = "MenuPlayerDel"
        Me.MenuPlayerDel.Size = New System.Drawing.Size(205, 22)
        Me.MenuPlayerDel.Text = "選手データを削除(&R)..."
        '
        'MenuData
        '
        Me.MenuData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuClear, Me.MenuPlayerCle, Me.ToolStripSeparator9, Me.MenuUp, Me.MenuDown})
        Me.MenuData.Name = "MenuData"
        Me.MenuData.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.MenuData.Size = New System.Drawing.Size(56, 20)
        Me.MenuData.Text = "成績(&R)"
        '
        'MenuClear
        '
        Me.MenuClear.Name = "MenuClear"
        Me.MenuClear.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.MenuClear.Size = New System.Drawing.Size(300, 22)
        Me.MenuClear.Text = "成績をクリア(&C)"
        '
        'MenuPlayerCle
        '
        Me.MenuPlayerCle.Name = "MenuPlayerCle"
        Me.MenuPlayerCle.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.MenuPlayerCle.Size = New System.Drawing.Size(300, 22)
        Me.MenuPlayerCle.Text = "成績を加算(&S)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(297, 6)
        '
        'MenuUp
        '
        Me.MenuUp.Enabled = False
        Me.MenuUp.Image = CType(resources.GetObject("MenuUp.Image"), System.Drawing.Image)
        Me.MenuUp.Name = "MenuUp"
        Me.MenuUp.ShortcutKeyDisplayString = "Ctrl+[→]"
        Me.MenuUp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Right), System.Windows.Forms.Keys)
        Me.MenuUp.Size = New System.Drawing.Size(300, 22)
        Me.MenuUp.Text = "小数点以下の表示桁数を増やす(&U)"
        '
        'MenuDown
        '
        Me.MenuDown.Enabled = False
        Me.MenuDown.Image = CType(resources.GetObject("MenuDown.Image"), System.Drawing.Image)
        Me.MenuDown.Name = "MenuDown"
        Me.MenuDown.ShortcutKeyDisplayString = "Ctrl+[←]"
        Me.MenuDown.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Left), System.Windows.Forms.Keys)
        Me.MenuDown.Size = New System.Drawing.Size(300, 22)
        Me.MenuDown.Text = "小数点以下の表示桁数を減らす(&D)"
        '
        'MenuView
        '
        Me.MenuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuList, Me.MenuMode, Me.ToolStripSeparator8, Me.MenuBefor, Me.MenuAfter, Me.ToolStripSeparator5, Me.MenuOption})
        Me.MenuView.Name = "MenuView"
        Me.MenuView.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.MenuView.Size = New System.Drawing.Size(55, 20)
        Me.MenuView.Text = "表示(&V)"
        '
        'MenuList
        '
        Me.MenuList.Name = "MenuList"
        Me.MenuList.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.MenuList.Size = New System.Drawing.Size(187, 22)
        Me.MenuList.Text = "リスト表示(&L)"
        '
        'MenuMode
        '
        Me.MenuMode.Name = "MenuMode"
        Me.MenuMode.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.MenuMode.Size = New System.Drawing.Size(187, 22)
        Me.MenuMode.Text = "モード切替(&M)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(184, 6)
        '
        'MenuBefor
        '
        Me.MenuBefor.Name = "MenuBefor"
        Me.MenuBefor.ShortcutKeyDisplayString = "Ctrl+[↑]"
        Me.MenuBefor.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.MenuBefor.Size = New System.Drawing.Size(187, 22)
        Me.MenuBefor.Text = "前の選手(&P)"
        '
        'MenuAfter
        '
        Me.MenuAfter.Name = "MenuAfter"
        Me.MenuAfter.ShortcutKeyDisplayString = "Ctrl+[↓]"
        Me.MenuAfter.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.MenuAfter.Size = New System.Drawing.Size(187, 22)
        Me.MenuAfter.Text = "次の選手(&N)"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(184, 6)
        '
        'MenuOption
        '
        Me.MenuOption.Name = "MenuOption"
        Me.MenuOption.Size = New System.Drawing.Size(187, 22)
        Me.MenuOption.Text = "オプション(&O)..."
        '
        'MenuHelp
        '
        Me.MenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHelpFile, Me.MenuVer})
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.MenuHelp.Size = New System.Drawing.Size(61, 20)
        Me.MenuHelp.Text = "ヘルプ(&H)"
        '
        'MenuHelpFile
        '
        Me.MenuHelpFile.Image = CType(resources.GetObject("MenuHelpFile.Image"), System.Drawing.Image)
        Me.MenuHelpFile.Name = "MenuHelpFile"
        Me.MenuHelpFile.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MenuHelpFile.Size = New System.Drawing.Size(158, 22)
        Me.MenuHelpFile.Text = "ヘルプ(&H)..."
        '
        'MenuVer
        '
        Me.MenuVer.Name = "MenuVer"
        Me.MenuVer.Size = New System.Drawing.Size(158, 22)
        Me.MenuVer.Text = "バージョン情報(&A)"
        '
        'TabBox
        '
        Me.TabBox.Controls.Add(Me.Page0)
        Me.TabBox.Controls.Add(Me.Page1)
        Me.TabBox.Location = New System.Drawing.Point(383, 33)
        Me.TabBox.Name = "TabBox"
        Me.TabBox.SelectedIndex = 0
        Me.TabBox.Size = New System.Drawing.Size(160, 115)
        Me.TabBox.TabIndex = 1
        '
        'Page0
        '
        Me.Page0.Controls.Add(Me.ListBox0)
        Me.Page0.Location = New System.Drawing.Point(4, 21)
        Me.Page0.Name = "Page0"
        Me.Page0.Padding = New System.Windows.Forms.Padding(3)
        Me.Page0.Size = New System.Drawing.Size(152, 90)
        Me.Page0.TabIndex = 0
        Me.Page0.Text = "打者"
        Me.Page0.UseVisualStyleBackColor = True
        '
        'ListBox0
        '
        Me.ListBox0.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox0.ContextMenuStrip = Me.MenuPop
        Me.ListBox0.FormattingEnabled = True
        Me.ListBox0.ItemHeight = 12
        Me.ListBox0.Location = New System.Drawing.Point(3, 8)
        Me.ListBox0.Name = "ListBox0"
        Me.ListBox0.Size = New System.Drawing.Size(145, 76)
        Me.ListBox0.TabIndex = 0
        '
        'MenuPop
        '
        Me.MenuPop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PopAdd, Me.PopDel, Me.PopBar0, Me.PopReName})
        Me.MenuPop.Name = "MenuPop"
        Me.MenuPop.Size = New System.Drawing.Size(187, 76)
        '
        'PopAdd
        '
        Me.PopAdd.Name = "PopAdd"
        Me.PopAdd.Size = New System.Drawing.Size(186, 22)
        Me.PopAdd.Text = "選手名を追加(&L)..."
        '
        'PopDel
        '
        Me.PopDel.Name = "PopDel"
        Me.PopDel.Size = New System.Drawing.Size(186, 22)
        Me.PopDel.Text = "選手データを削除(&R)..."
        '
        'PopBar0
        '
        Me.PopBar0.Name = "PopBar0"
        Me.PopBar0.Size = New System.Drawing.Size(183, 6)
        '
        'PopReName
        '
        Me.PopReName.Name = "PopReName"
        Me.PopReName.Size = New System.Drawing.Size(186, 22)
        Me.PopReName.Text = "選手名を変更(&N)..."
        '
        'Page1
        '
        Me.Page1.Controls.Add(Me.ListBox1)
        Me.Page1.Location = New System.Drawing.Point(4, 21)
        Me.Page1.Name = "Page1"
        Me.Page1.Padding = New System.Windows.Forms.Padding(3)
        Me.Page1.Size = New System.Drawing.Size(152, 90)
        Me.Page1.TabIndex = 1
        Me.Page1.Text = "投手"
        Me.Page1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.ContextMenuStrip = Me.MenuPop
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(3, 8)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(145, 76)
        Me.ListBox1.TabIndex = 1
        '
        'Box0
        '
        Me.Box0.Controls.Add(Me.NumSimHit)
        Me.Box0.Controls.Add(Me.NumSimDasu)
        Me.Box0.Controls.Add(Me.NumSimDaseki)
        Me.Box0.Controls.Add(Me.NumNowHit)
        Me.Box0.Controls.Add(Me.NumNowDasu)
        Me.Box0.Controls.Add(Me.NumNowDaseki)
        Me.Box0.Controls.Add(Me.LblSumDaseki)
        Me.Box0.Controls.Add(Me.LblDaseki)
        Me.Box0.Controls.Add(Me.LblSumDasu)
        Me.Box0.Controls.Add(Me.LblSumHit)
        Me.Box0.Controls.Add(Me.LblAvg2)
        Me.Box0.Controls.Add(Me.LblAvg1)
        Me.Box0.Controls.Add(Me.LblAvg0)
        Me.Box0.Controls.Add(Me.Label7)
        Me.Box0.Controls.Add(Me.Label6)
        Me.Box0.Controls.Add(Me.Label5)
        Me.Box0.Controls.Add(Me.LblHit)
        Me.Box0.Controls.Add(Me.LblDasu)
        Me.Box0.Controls.Add(Me.Label2)
        Me.Box0.Controls.Add(Me.ScrlAVG)
        Me.Box0.Location = New System.Drawing.Point(11, 33)
        Me.Box0.Name = "Box0"
        Me.Box0.Size = New System.Drawing.Size(363, 115)
        Me.Box0.TabIndex = 0
        Me.Box0.TabStop = False
        '
        'NumSimHit
        '
        Me.NumSimHit.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumSimHit.Location = New System.Drawing.Point(201, 60)
        Me.NumSimHit.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumSimHit.Name = "NumSimHit"
        Me.NumSimHit.Size = New System.Drawing.Size(50, 19)
        Me.NumSimHit.TabIndex = 13
        Me.NumSimHit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumSimDasu
        '
        Me.NumSimDasu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumSimDasu.Location = New System.Drawing.Point(148, 60)
        Me.NumSimDasu.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumSimDasu.Name = "NumSimDasu"
        Me.NumSimDasu.Size = New System.Drawing.Size(50, 19)
        Me.NumSimDasu.TabIndex = 12
        Me.NumSimDasu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumSimDaseki
        '
        Me.NumSimDaseki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumSimDaseki.Location = New System.Drawing.Point(95, 60)
        Me.NumSimDaseki.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumSimDaseki.Name = "NumSimDaseki"
        Me.NumSimDaseki.Size = New System.Drawing.Size(50, 19)
        Me.NumSimDaseki.TabIndex = 11
        Me.NumSimDaseki.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumNowHit
        '
        Me.NumNowHit.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumNowHit.Location = New System.Drawing.Point(201, 35)
        Me.NumNowHit.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumNowHit.Name = "NumNowHit"
        Me.NumNowHit.Size = New System.Drawing.Size(50, 19)
        Me.NumNowHit.TabIndex = 8
        Me.NumNowHit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumNowDasu
        '
        Me.NumNowDasu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumNowDasu.Location = New System.Drawing.Point(148, 36)
        Me.NumNowDasu.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumNowDasu.Name = "NumNowDasu"
        Me.NumNowDasu.Size = New System.Drawing.Size(50, 19)
        Me.NumNowDasu.TabIndex = 7
        Me.NumNowDasu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumNowDaseki
        '
        Me.NumNowDaseki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumNowDaseki.Location = New System.Drawing.Point(95, 36)
        Me.NumNowDaseki.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumNowDaseki.Name = "NumNowDaseki"
        Me.NumNowDaseki.Size = New System.Drawing.Size(50, 19)
        Me.NumNowDaseki.TabIndex = 6
        Me.NumNowDaseki.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSumDaseki
        '
        Me.LblSumDaseki.BackColor = System.Drawing.SystemColors.Control
        Me.LblSumDaseki.Location = New System.Drawing.Point(95, 88)
        Me.LblSumDaseki.Name = "LblSumDaseki"
        Me.LblSumDaseki.Size = New System.Drawing.Size(45, 12)
        Me.LblSumDaseki.TabIndex = 16
        Me.LblSumDaseki.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDaseki
        '
        Me.LblDaseki.Location = New System.Drawing.Point(110, 20)
        Me.LblDaseki.Name = "LblDaseki"
        Me.LblDaseki.Size = New System.Drawing.Size(30, 12)
        Me.LblDaseki.TabIndex = 0
        Me.LblDaseki.Text = "打席"
        Me.LblDaseki.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LblDaseki, "省略可能です")
        '
        'LblSumDasu
        '
        Me.LblSumDasu.BackColor = System.Drawing.SystemColors.Control
        Me.LblSumDasu.Location = New System.Drawing.Point(146, 88)
        Me.LblSumDasu.Name = "LblSumDasu"
        Me.LblSumDasu.Size = New System.Drawing.Size(47, 12)
        Me.LblSumDasu.TabIndex = 17
        Me.LblSumDasu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSumHit
        '
        Me.LblSumHit.BackColor = System.Drawing.SystemColors.Control
        Me.LblSumHit.Location = New System.Drawing.Point(199, 88)
        Me.LblSumHit.Name = "LblSumHit"
        Me.LblSumHit.Size = New System.Drawing.Size(48, 12)
        Me.LblSumHit.TabIndex = 18
        Me.LblSumHit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAvg2
        '
        Me.LblAvg2.BackColor = System.Drawing.SystemColors.Control
        Me.LblAvg2.Location = New System.Drawing.Point(255, 88)
        Me.LblAvg2.Name = "LblAvg2"
        Me.LblAvg2.Size = New System.Drawing.Size(100, 12)
        Me.LblAvg2.TabIndex = 19
        Me.LblAvg2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAvg1
        '
        Me.LblAvg1.BackColor = System.Drawing.SystemColors.Control
        Me.LblAvg1.Location = New System.Drawing.Point(255, 63)
        Me.LblAvg1.Name = "LblAvg1"
        Me.LblAvg1.Size = New System.Drawing.Size(100, 12)
        Me.LblAvg1.TabIndex = 14
        '
        'LblAvg0
        '
        Me.LblAvg0.BackColor = System.Drawing.SystemColors.Control
        Me.LblAvg0.Location = New System.Drawing.Point(255, 38)
        Me.LblAvg0.Name = "LblAvg0"
        Me.LblAvg0.Size = New System.Drawing.Size(100, 12)
        Me.LblAvg0.TabIndex = 9
        Me.LblAvg0.Tag = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(35, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 19)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "最終成績"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(11, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 19)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "今後の成績(&S):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label6, "今後の成績を入力して最終成績をシミュレーションします")
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(248, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "打率"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblHit
        '
        Me.LblHit.Location = New System.Drawing.Point(212, 20)
        Me.LblHit.Name = "LblHit"
        Me.LblHit.Size = New System.Drawing.Size(30, 12)
        Me.LblHit.TabIndex = 2
        Me.LblHit.Text = "安打"
        Me.LblHit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDasu
        '
        Me.LblDasu.Location = New System.Drawing.Point(161, 20)
        Me.LblDasu.Name = "LblDasu"
        Me.LblDasu.Size = New System.Drawing.Size(30, 12)
        Me.LblDasu.TabIndex = 1
        Me.LblDasu.Text = "打数"
        Me.LblDasu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 19)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "現在の成績(&N):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ScrlAVG
        '
        Me.ScrlAVG.Enabled = False
        Me.ScrlAVG.LargeChange = 1
        Me.ScrlAVG.Location = New System.Drawing.Point(320, 17)
        Me.ScrlAVG.Maximum = 15
        Me.ScrlAVG.Minimum = 3
        Me.ScrlAVG.Name = "ScrlAVG"
        Me.ScrlAVG.Size = New System.Drawing.Size(30, 15)
        Me.ScrlAVG.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ScrlAVG, "小数点以下の表示桁数を設定します")
        Me.ScrlAVG.Value = 15
        '
        'Box1
        '
        Me.Box1.Controls.Add(Me.NumSimJisekiten)
        Me.Box1.Controls.Add(Me.NumSimIng)
        Me.Box1.Controls.Add(Me.NumNowJisekiten)
        Me.Box1.Controls.Add(Me.NumNowIng)
        Me.Box1.Controls.Add(Me.LblIngB)
        Me.Box1.Controls.Add(Me.LblJisekiten)
        Me.Box1.Controls.Add(Me.LblIngA)
        Me.Box1.Controls.Add(Me.LblEra2)
        Me.Box1.Controls.Add(Me.LblEra1)
        Me.Box1.Controls.Add(Me.LblEra0)
        Me.Box1.Controls.Add(Me.CmbSimIng)
        Me.Box1.Controls.Add(Me.CmbNowIng)
        Me.Box1.Controls.Add(Me.Label8)
        Me.Box1.Controls.Add(Me.Label9)
        Me.Box1.Controls.Add(Me.Label10)
        Me.Box1.Controls.Add(Me.Label11)
        Me.Box1.Controls.Add(Me.LblInnins)
        Me.Box1.Controls.Add(Me.Label13)
        Me.Box1.Controls.Add(Me.ScrlERA)
        Me.Box1.Location = New System.Drawing.Point(11, 33)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(363, 115)
        Me.Box1.TabIndex = 0
        Me.Box1.TabStop = False
        Me.Box1.Visible = False
        '
        'NumSimJisekiten
        '
        Me.NumSimJisekiten.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumSimJisekiten.Location = New System.Drawing.Point(201, 60)
        Me.NumSimJisekiten.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumSimJisekiten.Name = "NumSimJisekiten"
        Me.NumSimJisekiten.Size = New System.Drawing.Size(50, 19)
        Me.NumSimJisekiten.TabIndex = 12
        Me.NumSimJisekiten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumSimIng
        '
        Me.NumSimIng.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumSimIng.Location = New System.Drawing.Point(95, 60)
        Me.NumSimIng.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumSimIng.Name = "NumSimIng"
        Me.NumSimIng.Size = New System.Drawing.Size(50, 19)
        Me.NumSimIng.TabIndex = 10
        Me.NumSimIng.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumNowJisekiten
        '
        Me.NumNowJisekiten.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumNowJisekiten.Location = New System.Drawing.Point(201, 35)
        Me.NumNowJisekiten.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumNowJisekiten.Name = "NumNowJisekiten"
        Me.NumNowJisekiten.Size = New System.Drawing.Size(50, 19)
        Me.NumNowJisekiten.TabIndex = 7
        Me.NumNowJisekiten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NumNowIng
        '
        Me.NumNowIng.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.NumNowIng.Location = New System.Drawing.Point(95, 36)
        Me.NumNowIng.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumNowIng.Name = "NumNowIng"
        Me.NumNowIng.Size = New System.Drawing.Size(50, 19)
        Me.NumNowIng.TabIndex = 5
        Me.NumNowIng.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblIngB
        '
        Me.LblIngB.BackColor = System.Drawing.SystemColors.Control
        Me.LblIngB.Location = New System.Drawing.Point(148, 88)
        Me.LblIngB.Name = "LblIngB"
        Me.LblIngB.Size = New System.Drawing.Size(31, 12)
        Me.LblIngB.TabIndex = 16
        Me.LblIngB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblJisekiten
        '
        Me.LblJisekiten.BackColor = System.Drawing.SystemColors.Control
        Me.LblJisekiten.Location = New System.Drawing.Point(199, 88)
        Me.LblJisekiten.Name = "LblJisekiten"
        Me.LblJisekiten.Size = New System.Drawing.Size(50, 12)
        Me.LblJisekiten.TabIndex = 17
        Me.LblJisekiten.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblIngA
        '
        Me.LblIngA.BackColor = System.Drawing.SystemColors.Control
        Me.LblIngA.Location = New System.Drawing.Point(97, 88)
        Me.LblIngA.Name = "LblIngA"
        Me.LblIngA.Size = New System.Drawing.Size(48, 12)
        Me.LblIngA.TabIndex = 15
        Me.LblIngA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEra2
        '
        Me.LblEra2.BackColor = System.Drawing.SystemColors.Control
        Me.LblEra2.Location = New System.Drawing.Point(255, 88)
        Me.LblEra2.Name = "LblEra2"
        Me.LblEra2.Size = New System.Drawing.Size(100, 12)
        Me.LblEra2.TabIndex = 18
        Me.LblEra2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEra1
        '
        Me.LblEra1.BackColor = System.Drawing.SystemColors.Control
        Me.LblEra1.Location = New System.Drawing.Point(255, 63)
        Me.LblEra1.Name = "LblEra1"
        Me.LblEra1.Size = New System.Drawing.Size(100, 12)
        Me.LblEra1.TabIndex = 13
        Me.LblEra1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblEra0
        '
        Me.LblEra0.BackColor = System.Drawing.SystemColors.Control
        Me.LblEra0.Location = New System.Drawing.Point(255, 38)
        Me.LblEra0.Name = "LblEra0"
        Me.LblEra0.Size = New System.Drawing.Size(100, 12)
        Me.LblEra0.TabIndex = 8
        Me.LblEra0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbSimIng
        '
        Me.CmbSimIng.BackColor = System.Drawing.Color.White
        Me.CmbSimIng.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSimIng.FormattingEnabled = True
        Me.CmbSimIng.Items.AddRange(New Object() {"0/3", "1/3", "2/3"})
        Me.CmbSimIng.Location = New System.Drawing.Point(148, 60)
        Me.CmbSimIng.Name = "CmbSimIng"
        Me.CmbSimIng.Size = New System.Drawing.Size(50, 20)
        Me.CmbSimIng.TabIndex = 11
        '
        'CmbNowIng
        '
        Me.CmbNowIng.BackColor = System.Drawing.Color.White
        Me.CmbNowIng.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNowIng.FormattingEnabled = True
        Me.CmbNowIng.Items.AddRange(New Object() {"0/3", "1/3", "2/3"})
        Me.CmbNowIng.Location = New System.Drawing.Point(148, 35)
        Me.CmbNowIng.Name = "CmbNowIng"
        Me.CmbNowIng.Size = New System.Drawing.Size(50, 20)
        Me.CmbNowIng.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(35, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 19)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "最終成績"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(11, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 19)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "今後の成績(&S):"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label9, "今後の成績を入力して最終成績をシミュレーションします")
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(250, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "防御率"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(201, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 12)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "自責点"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInnins
        '
        Me.LblInnins.Location = New System.Drawing.Point(97, 20)
        Me.LblInnins.Name = "LblInnins"
        Me.LblInnins.Size = New System.Drawing.Size(98, 12)
        Me.LblInnins.TabIndex = 0
        Me.LblInnins.Text = "投球回数"
        Me.LblInnins.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 19)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "現在の成績(&N):"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ScrlERA
        '
        Me.ScrlERA.Enabled = False
        Me.ScrlERA.LargeChange = 1
        Me.ScrlERA.Location = New System.Drawing.Point(320, 17)
        Me.ScrlERA.Maximum = 15
        Me.ScrlERA.Minimum = 2
        Me.ScrlERA.Name = "ScrlERA"
        Me.ScrlERA.Size = New System.Drawing.Size(30, 15)
        Me.ScrlERA.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ScrlERA, "小数点以下の表示桁数を設定します")
        Me.ScrlERA.Value = 2
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'Status
        '
        Me.Status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.STB_Mode, Me.STB_List, Me.STB_Rulu})
        Me.Status.Location = New System.Drawing.Point(0, 153)
        Me.Status.Name = "Status"
        Me.Status.ShowItemToolTips = True
        Me.Status.Size = New System.Drawing.Size(554, 22)
        Me.Status.SizingGrip = False
        Me.Status.TabIndex = 2
        Me.Status.Text = "StatusStrip1"
        '
        'STB_Mode
        '
        Me.STB_Mode.AutoSize = False
        Me.STB_Mode.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.STB_Mode.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.STB_Mode.Name = "STB_Mode"
        Me.STB_Mode.Size = New System.Drawing.Size(78, 17)
        '
        'STB_List
        '
        Me.STB_List.AutoSize = False
        Me.STB_List.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.STB_List.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.STB_List.Name = "STB_List"
        Me.STB_List.Size = New System.Drawing.Size(50, 17)
        '
        'STB_Rulu
        '
        Me.STB_Rulu.Name = "STB_Rulu"
        Me.STB_Rulu.Size = New System.Drawing.Size(0, 17)
        Me.STB_Rulu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'akzMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 175)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.TabBox)
        Me.Controls.Add(Me.Status)
        Me.Controls.Add(Me.Box0)
        Me.Controls.Add(Me.Box1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(DefSize, 200)
        Me.Name = "akzMain"
        Me.Text = "秋風"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.TabBox.ResumeLayout(False)
        Me.Page0.ResumeLayout(False)
        Me.MenuPop.ResumeLayout(False)
        Me.Page1.ResumeLayout(False)
        Me.Box0.ResumeLayout(False)
        CType(Me.NumSimHit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSimDasu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSimDaseki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNowHit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNowDasu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNowDaseki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Box1.ResumeLayout(False)
        CType(Me.NumSimJisekiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumSimIng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNowJisekiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNowIng, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Status.ResumeLayout(False)
        Me.Status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents ManuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNewFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuAppEnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabBox As System.Windows.Forms.TabControl
    Friend WithEvents Page0 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox0 As System.Windows.Forms.ListBox
    Friend WithEvents Page1 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Box0 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblHit As System.Windows.Forms.Label
    Friend WithEvents LblDasu As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ScrlAVG As System.Windows.Forms.HScrollBar
    Friend WithEvents Box1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbSimIng As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNowIng As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblInnins As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ScrlERA As System.Windows.Forms.HScrollBar
    Friend WithEvents LblAvg2 As System.Windows.Forms.Label
    Friend WithEvents LblAvg1 As System.Windows.Forms.Label
    Friend WithEvents LblAvg0 As System.Windows.Forms.Label
    Friend WithEvents LblEra2 As System.Windows.Forms.Label
    Friend WithEvents LblEra1 As System.Windows.Forms.Label
    Friend WithEvents LblEra0 As System.Windows.Forms.Label
    Friend WithEvents LblSumDasu As System.Windows.Forms.Label
    Friend WithEvents LblSumHit As System.Windows.Forms.Label
    Friend WithEvents LblJisekiten As System.Windows.Forms.Label
    Friend WithEvents LblIngA As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHelpFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPlayerCle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPop As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PopAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PopBar0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PopReName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNewWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Status As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblIngB As System.Windows.Forms.Label
    Friend WithEvents MenuMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAutoOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuBefor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAfter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LblSumDaseki As System.Windows.Forms.Label
    Friend WithEvents LblDaseki As System.Windows.Forms.Label
    Friend WithEvents STB_Rulu As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STB_Mode As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NumSimHit As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSimDasu As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSimDaseki As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumNowHit As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumNowDasu As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumNowDaseki As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSimJisekiten As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumSimIng As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumNowJisekiten As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumNowIng As System.Windows.Forms.NumericUpDown
    Friend WithEvents STB_List As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 選手PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPalyerAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNowAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPlayerDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuOption As System.Windows.Forms.ToolStripMenuItem

End Class

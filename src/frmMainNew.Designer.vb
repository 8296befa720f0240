<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainNew))
        Me.tbToolBar = New System.Windows.Forms.ToolStrip
        Me.toolbar_CmdExit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.toolbar_CmdSeeM = New System.Windows.Forms.ToolStripButton
        Me.toolbar_CmdGetM = New System.Windows.Forms.ToolStripButton
        Me.toolbar_CmdOrderM = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSeparator
        Me.toolbar_CmdSeeH = New System.Windows.Forms.ToolStripButton
        Me.toolbar_CmdGetH = New System.Windows.Forms.ToolStripButton
        Me.toolbar_CmdOrderH = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.toolbar_CmdSeeQ = New System.Windows.Forms.ToolStripButton
        Me.toolbar_CmdQ = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMinAllWin = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMaxAllWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.munwinsep2 = New System.Windows.Forms.ToolStripSeparator
        Me.menuCloseAllWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.menuEditconf = New System.Windows.Forms.ToolStripMenuItem
        Me.muns1 = New System.Windows.Forms.ToolStripSeparator
        Me.menuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.menuMaterial = New System.Windows.Forms.ToolStripMenuItem
        Me.menuOrderM = New System.Windows.Forms.ToolStripMenuItem
        Me.menuGetM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.menuSeeM = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuMOpenRec = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHard = New System.Windows.Forms.ToolStripMenuItem
        Me.menuOrderH = New System.Windows.Forms.ToolStripMenuItem
        Me.menuGetH = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.menuSeeH = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuOpenLines = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSeeHOpenHead = New System.Windows.Forms.ToolStripMenuItem
        Me.menuQ = New System.Windows.Forms.ToolStripMenuItem
        Me.menuNewQ = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.menuseeQ = New System.Windows.Forms.ToolStripMenuItem
        Me.menuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.sbStatusBar = New System.Windows.Forms.StatusStrip
        Me._sbStatusBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._sbStatusBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._sbStatusBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tbToolBar.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        Me.sbStatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbToolBar
        '
        Me.tbToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolbar_CmdExit, Me.ToolStripSeparator1, Me.toolbar_CmdSeeM, Me.toolbar_CmdGetM, Me.toolbar_CmdOrderM, Me.ToolStripSplitButton1, Me.toolbar_CmdSeeH, Me.toolbar_CmdGetH, Me.toolbar_CmdOrderH, Me.ToolStripSeparator2, Me.toolbar_CmdSeeQ, Me.toolbar_CmdQ, Me.ToolStripButton1, Me.ToolStripLabel1})
        Me.tbToolBar.Location = New System.Drawing.Point(0, 44)
        Me.tbToolBar.Name = "tbToolBar"
        Me.tbToolBar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tbToolBar.Size = New System.Drawing.Size(976, 56)
        Me.tbToolBar.TabIndex = 9
        '
        'toolbar_CmdExit
        '
        Me.toolbar_CmdExit.AutoSize = False
        Me.toolbar_CmdExit.Image = CType(resources.GetObject("toolbar_CmdExit.Image"), System.Drawing.Image)
        Me.toolbar_CmdExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdExit.Name = "toolbar_CmdExit"
        Me.toolbar_CmdExit.Size = New System.Drawing.Size(61, 53)
        Me.toolbar_CmdExit.Tag = "exit"
        Me.toolbar_CmdExit.Text = "יציאה"
        Me.toolbar_CmdExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdExit.ToolTipText = "יציאה מהתוכנית"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 56)
        '
        'toolbar_CmdSeeM
        '
        Me.toolbar_CmdSeeM.AutoSize = False
        Me.toolbar_CmdSeeM.Image = CType(resources.GetObject("toolbar_CmdSeeM.Image"), System.Drawing.Image)
        Me.toolbar_CmdSeeM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdSeeM.Name = "toolbar_CmdSeeM"
        Me.toolbar_CmdSeeM.Size = New System.Drawing.Size(61, 53)
        Me.toolbar_CmdSeeM.Tag = "seem"
        Me.toolbar_CmdSeeM.Text = "עיון"
        Me.toolbar_CmdSeeM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdSeeM.ToolTipText = "עיון בתעודות חומר"
        '
        'toolbar_CmdGetM
        '
        Me.toolbar_CmdGetM.AutoSize = False
        Me.toolbar_CmdGetM.Image = CType(resources.GetObject("toolbar_CmdGetM.Image"), System.Drawing.Image)
        Me.toolbar_CmdGetM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdGetM.Name = "toolbar_CmdGetM"
        Me.toolbar_CmdGetM.Size = New System.Drawing.Size(72, 53)
        Me.toolbar_CmdGetM.Tag = "getm"
        Me.toolbar_CmdGetM.Text = "קבלת חומר"
        Me.toolbar_CmdGetM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdGetM.ToolTipText = "קבלת חומר"
        '
        'toolbar_CmdOrderM
        '
        Me.toolbar_CmdOrderM.AutoSize = False
        Me.toolbar_CmdOrderM.Image = CType(resources.GetObject("toolbar_CmdOrderM.Image"), System.Drawing.Image)
        Me.toolbar_CmdOrderM.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdOrderM.Name = "toolbar_CmdOrderM"
        Me.toolbar_CmdOrderM.Size = New System.Drawing.Size(72, 53)
        Me.toolbar_CmdOrderM.Tag = "orderm"
        Me.toolbar_CmdOrderM.Text = "הזמנת חומר"
        Me.toolbar_CmdOrderM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdOrderM.ToolTipText = "הזמנת חומר"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(6, 56)
        '
        'toolbar_CmdSeeH
        '
        Me.toolbar_CmdSeeH.AutoSize = False
        Me.toolbar_CmdSeeH.Image = CType(resources.GetObject("toolbar_CmdSeeH.Image"), System.Drawing.Image)
        Me.toolbar_CmdSeeH.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdSeeH.Name = "toolbar_CmdSeeH"
        Me.toolbar_CmdSeeH.Size = New System.Drawing.Size(61, 53)
        Me.toolbar_CmdSeeH.Tag = "seeh"
        Me.toolbar_CmdSeeH.Text = "עיון"
        Me.toolbar_CmdSeeH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdSeeH.ToolTipText = "עיון בתעודות קשיחים"
        '
        'toolbar_CmdGetH
        '
        Me.toolbar_CmdGetH.AutoSize = False
        Me.toolbar_CmdGetH.Image = CType(resources.GetObject("toolbar_CmdGetH.Image"), System.Drawing.Image)
        Me.toolbar_CmdGetH.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdGetH.Name = "toolbar_CmdGetH"
        Me.toolbar_CmdGetH.Size = New System.Drawing.Size(84, 53)
        Me.toolbar_CmdGetH.Tag = "geth"
        Me.toolbar_CmdGetH.Text = "קבלת קשיחים"
        Me.toolbar_CmdGetH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdGetH.ToolTipText = "קבלת קשיחים"
        '
        'toolbar_CmdOrderH
        '
        Me.toolbar_CmdOrderH.AutoSize = False
        Me.toolbar_CmdOrderH.Image = CType(resources.GetObject("toolbar_CmdOrderH.Image"), System.Drawing.Image)
        Me.toolbar_CmdOrderH.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdOrderH.Name = "toolbar_CmdOrderH"
        Me.toolbar_CmdOrderH.Size = New System.Drawing.Size(84, 53)
        Me.toolbar_CmdOrderH.Tag = "orderh"
        Me.toolbar_CmdOrderH.Text = "הזמנת קשיחים"
        Me.toolbar_CmdOrderH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdOrderH.ToolTipText = "הזמנת קשיחים"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 56)
        '
        'toolbar_CmdSeeQ
        '
        Me.toolbar_CmdSeeQ.AutoSize = False
        Me.toolbar_CmdSeeQ.Image = CType(resources.GetObject("toolbar_CmdSeeQ.Image"), System.Drawing.Image)
        Me.toolbar_CmdSeeQ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdSeeQ.Name = "toolbar_CmdSeeQ"
        Me.toolbar_CmdSeeQ.Size = New System.Drawing.Size(61, 53)
        Me.toolbar_CmdSeeQ.Tag = "seeq"
        Me.toolbar_CmdSeeQ.Text = "עיון"
        Me.toolbar_CmdSeeQ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdSeeQ.ToolTipText = "עיון בתעודות קשיחים"
        '
        'toolbar_CmdQ
        '
        Me.toolbar_CmdQ.AutoSize = False
        Me.toolbar_CmdQ.Image = CType(resources.GetObject("toolbar_CmdQ.Image"), System.Drawing.Image)
        Me.toolbar_CmdQ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.toolbar_CmdQ.Name = "toolbar_CmdQ"
        Me.toolbar_CmdQ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.toolbar_CmdQ.Size = New System.Drawing.Size(84, 53)
        Me.toolbar_CmdQ.Tag = "Q"
        Me.toolbar_CmdQ.Text = "ש/ת/MRB"
        Me.toolbar_CmdQ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolbar_CmdQ.ToolTipText = "שאלות / תשובות / MRB"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(6, 56)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(113, 53)
        Me.ToolStripLabel1.Text = "הגירסה החדשה"
        '
        'MainMenu1
        '
        Me.MainMenu1.AllowItemReorder = True
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuMaterial, Me.menuHard, Me.menuQ, Me.menuAbout})
        Me.MainMenu1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.ShowItemToolTips = True
        Me.MainMenu1.Size = New System.Drawing.Size(976, 23)
        Me.MainMenu1.TabIndex = 10
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuWindow, Me.ToolStripSeparator3, Me.menuEditconf, Me.muns1, Me.menuExit})
        Me.menuFile.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(46, 19)
        Me.menuFile.Text = "קובץ"
        '
        'menuWindow
        '
        Me.menuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuMinAllWin, Me.menuMaxAllWindows, Me.munwinsep2, Me.menuCloseAllWindows})
        Me.menuWindow.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.menuWindow.Name = "menuWindow"
        Me.menuWindow.Size = New System.Drawing.Size(109, 22)
        Me.menuWindow.Text = "חלון"
        '
        'menuMinAllWin
        '
        Me.menuMinAllWin.Name = "menuMinAllWin"
        Me.menuMinAllWin.Size = New System.Drawing.Size(191, 22)
        Me.menuMinAllWin.Text = "מזער את כל החלונות"
        '
        'menuMaxAllWindows
        '
        Me.menuMaxAllWindows.Name = "menuMaxAllWindows"
        Me.menuMaxAllWindows.Size = New System.Drawing.Size(191, 22)
        Me.menuMaxAllWindows.Text = "הגדל את כל החלונות"
        '
        'munwinsep2
        '
        Me.munwinsep2.Name = "munwinsep2"
        Me.munwinsep2.Size = New System.Drawing.Size(188, 6)
        '
        'menuCloseAllWindows
        '
        Me.menuCloseAllWindows.Name = "menuCloseAllWindows"
        Me.menuCloseAllWindows.Size = New System.Drawing.Size(191, 22)
        Me.menuCloseAllWindows.Text = "סגור את כל החלונות"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(106, 6)
        '
        'menuEditconf
        '
        Me.menuEditconf.Name = "menuEditconf"
        Me.menuEditconf.Size = New System.Drawing.Size(109, 22)
        Me.menuEditconf.Text = "תצורה"
        '
        'muns1
        '
        Me.muns1.Name = "muns1"
        Me.muns1.Size = New System.Drawing.Size(106, 6)
        '
        'menuExit
        '
        Me.menuExit.Name = "menuExit"
        Me.menuExit.Size = New System.Drawing.Size(109, 22)
        Me.menuExit.Text = "יציאה"
        '
        'menuMaterial
        '
        Me.menuMaterial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuOrderM, Me.menuGetM, Me.ToolStripSeparator4, Me.menuSeeM, Me.MenuMOpenRec})
        Me.menuMaterial.Name = "menuMaterial"
        Me.menuMaterial.Size = New System.Drawing.Size(45, 19)
        Me.menuMaterial.Text = "חומר"
        '
        'menuOrderM
        '
        Me.menuOrderM.Name = "menuOrderM"
        Me.menuOrderM.Size = New System.Drawing.Size(153, 22)
        Me.menuOrderM.Text = "הזמנת חומר"
        '
        'menuGetM
        '
        Me.menuGetM.Name = "menuGetM"
        Me.menuGetM.Size = New System.Drawing.Size(153, 22)
        Me.menuGetM.Text = "קבלת חומר"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(150, 6)
        '
        'menuSeeM
        '
        Me.menuSeeM.Name = "menuSeeM"
        Me.menuSeeM.Size = New System.Drawing.Size(153, 22)
        Me.menuSeeM.Text = "עיון בתעודות"
        '
        'MenuMOpenRec
        '
        Me.MenuMOpenRec.Name = "MenuMOpenRec"
        Me.MenuMOpenRec.Size = New System.Drawing.Size(153, 22)
        Me.MenuMOpenRec.Text = "שורות פתוחות"
        '
        'menuHard
        '
        Me.menuHard.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuOrderH, Me.menuGetH, Me.ToolStripSeparator5, Me.menuSeeH, Me.MenuOpenLines, Me.MenuSeeHOpenHead})
        Me.menuHard.Name = "menuHard"
        Me.menuHard.Size = New System.Drawing.Size(59, 19)
        Me.menuHard.Text = "קשיחים"
        '
        'menuOrderH
        '
        Me.menuOrderH.Name = "menuOrderH"
        Me.menuOrderH.Size = New System.Drawing.Size(159, 22)
        Me.menuOrderH.Text = "הזמנת קשיחים"
        '
        'menuGetH
        '
        Me.menuGetH.Name = "menuGetH"
        Me.menuGetH.Size = New System.Drawing.Size(159, 22)
        Me.menuGetH.Text = "קבלת קשיחים"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(156, 6)
        '
        'menuSeeH
        '
        Me.menuSeeH.Name = "menuSeeH"
        Me.menuSeeH.Size = New System.Drawing.Size(159, 22)
        Me.menuSeeH.Text = "עיון בתעודות"
        '
        'MenuOpenLines
        '
        Me.MenuOpenLines.Name = "MenuOpenLines"
        Me.MenuOpenLines.Size = New System.Drawing.Size(159, 22)
        Me.MenuOpenLines.Text = "שורות פתוחות"
        '
        'MenuSeeHOpenHead
        '
        Me.MenuSeeHOpenHead.Name = "MenuSeeHOpenHead"
        Me.MenuSeeHOpenHead.Size = New System.Drawing.Size(159, 22)
        Me.MenuSeeHOpenHead.Text = "הזמנות פתוחות"
        '
        'menuQ
        '
        Me.menuQ.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuNewQ, Me.ToolStripSeparator6, Me.menuseeQ})
        Me.menuQ.Name = "menuQ"
        Me.menuQ.Size = New System.Drawing.Size(109, 19)
        Me.menuQ.Text = "שאלות ותשובות"
        '
        'menuNewQ
        '
        Me.menuNewQ.Name = "menuNewQ"
        Me.menuNewQ.Size = New System.Drawing.Size(100, 22)
        Me.menuNewQ.Text = "חדש"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(97, 6)
        '
        'menuseeQ
        '
        Me.menuseeQ.Name = "menuseeQ"
        Me.menuseeQ.Size = New System.Drawing.Size(100, 22)
        Me.menuseeQ.Text = "עיון"
        '
        'menuAbout
        '
        Me.menuAbout.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.menuAbout.Name = "menuAbout"
        Me.menuAbout.Size = New System.Drawing.Size(51, 19)
        Me.menuAbout.Text = "אודות"
        '
        'sbStatusBar
        '
        Me.sbStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._sbStatusBar_Panel1, Me._sbStatusBar_Panel2, Me._sbStatusBar_Panel3})
        Me.sbStatusBar.Location = New System.Drawing.Point(0, 431)
        Me.sbStatusBar.Name = "sbStatusBar"
        Me.sbStatusBar.Size = New System.Drawing.Size(976, 22)
        Me.sbStatusBar.TabIndex = 11
        '
        '_sbStatusBar_Panel1
        '
        Me._sbStatusBar_Panel1.AutoSize = False
        Me._sbStatusBar_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._sbStatusBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._sbStatusBar_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._sbStatusBar_Panel1.Name = "_sbStatusBar_Panel1"
        Me._sbStatusBar_Panel1.Size = New System.Drawing.Size(769, 22)
        Me._sbStatusBar_Panel1.Spring = True
        Me._sbStatusBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_sbStatusBar_Panel2
        '
        Me._sbStatusBar_Panel2.AutoSize = False
        Me._sbStatusBar_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._sbStatusBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._sbStatusBar_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._sbStatusBar_Panel2.Name = "_sbStatusBar_Panel2"
        Me._sbStatusBar_Panel2.Size = New System.Drawing.Size(96, 22)
        Me._sbStatusBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_sbStatusBar_Panel3
        '
        Me._sbStatusBar_Panel3.AutoSize = False
        Me._sbStatusBar_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._sbStatusBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._sbStatusBar_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._sbStatusBar_Panel3.Name = "_sbStatusBar_Panel3"
        Me._sbStatusBar_Panel3.Size = New System.Drawing.Size(96, 22)
        Me._sbStatusBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 23)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(976, 21)
        Me.TabControl1.TabIndex = 13
        '
        'frmMainNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(976, 453)
        Me.Controls.Add(Me.sbStatusBar)
        Me.Controls.Add(Me.tbToolBar)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenu1
        Me.Name = "frmMainNew"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ניהול הזמנות - IXVIRO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tbToolBar.ResumeLayout(False)
        Me.tbToolBar.PerformLayout()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.sbStatusBar.ResumeLayout(False)
        Me.sbStatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tbToolBar As System.Windows.Forms.ToolStrip
    Public WithEvents toolbar_CmdExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents toolbar_CmdSeeH As System.Windows.Forms.ToolStripButton
    Public WithEvents toolbar_CmdGetH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents menuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menuWindow As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menuMinAllWin As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menuMaxAllWindows As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents munwinsep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menuCloseAllWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menuEditconf As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents muns1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuMaterial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOrderM As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents sbStatusBar As System.Windows.Forms.StatusStrip
    Public WithEvents _sbStatusBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _sbStatusBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents _sbStatusBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents menuGetM As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents toolbar_CmdQ As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuSeeM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOrderH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuGetH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuSeeH As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents toolbar_CmdSeeM As System.Windows.Forms.ToolStripButton
    Public WithEvents toolbar_CmdGetM As System.Windows.Forms.ToolStripButton
    Public WithEvents toolbar_CmdOrderM As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents toolbar_CmdOrderH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuNewQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuseeQ As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents toolbar_CmdSeeQ As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuOpenLines As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMOpenRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeeHOpenHead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetH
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGetH))
        Me.PanelAll = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.GetList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelGetDet = New System.Windows.Forms.Panel()
        Me.NituvNum = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdFindLine = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.hardNum = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.orderNum = New System.Windows.Forms.TextBox()
        Me.lbloNum = New System.Windows.Forms.Label()
        Me.Qty = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RecNote = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdLineOk = New System.Windows.Forms.Button()
        Me.cmdCalendar = New System.Windows.Forms.Button()
        Me.GetDocDate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelAll.SuspendLayout()
        Me.PanelGetDet.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelAll
        '
        Me.PanelAll.Controls.Add(Me.Label1)
        Me.PanelAll.Controls.Add(Me.cmdOk)
        Me.PanelAll.Controls.Add(Me.cmdCancel)
        Me.PanelAll.Controls.Add(Me.GetList)
        Me.PanelAll.Controls.Add(Me.Panel1)
        Me.PanelAll.Controls.Add(Me.PanelGetDet)
        Me.PanelAll.Controls.Add(Me.cmdCalendar)
        Me.PanelAll.Controls.Add(Me.GetDocDate)
        Me.PanelAll.Controls.Add(Me.Label3)
        Me.PanelAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAll.Location = New System.Drawing.Point(0, 0)
        Me.PanelAll.Name = "PanelAll"
        Me.PanelAll.Size = New System.Drawing.Size(1050, 559)
        Me.PanelAll.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(783, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 26)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "קבלת קשיחים"
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdOk.Image = CType(resources.GetObject("cmdOk.Image"), System.Drawing.Image)
        Me.cmdOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdOk.Location = New System.Drawing.Point(819, 516)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(95, 31)
        Me.cmdOk.TabIndex = 18
        Me.cmdOk.Text = "שמירה  "
        Me.cmdOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancel.Location = New System.Drawing.Point(12, 516)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(105, 31)
        Me.cmdCancel.TabIndex = 17
        Me.cmdCancel.Text = " ביטול הכל "
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'GetList
        '
        Me.GetList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4, Me.ColumnHeader2, Me.ColumnHeader5, Me.ColumnHeader10})
        Me.GetList.FullRowSelect = True
        Me.GetList.Location = New System.Drawing.Point(13, 325)
        Me.GetList.MultiSelect = False
        Me.GetList.Name = "GetList"
        Me.GetList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GetList.RightToLeftLayout = True
        Me.GetList.Size = New System.Drawing.Size(900, 185)
        Me.GetList.TabIndex = 16
        Me.GetList.UseCompatibleStateImageBehavior = False
        Me.GetList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "מספר קשיח"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "מספר ניתוב"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "קוד הזמנה"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "כמות שהתקבלה"
        Me.ColumnHeader5.Width = 150
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "הערות"
        Me.ColumnHeader10.Width = 200
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(13, 311)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 5)
        Me.Panel1.TabIndex = 15
        '
        'PanelGetDet
        '
        Me.PanelGetDet.Controls.Add(Me.NituvNum)
        Me.PanelGetDet.Controls.Add(Me.Label5)
        Me.PanelGetDet.Controls.Add(Me.cmdFindLine)
        Me.PanelGetDet.Controls.Add(Me.Panel2)
        Me.PanelGetDet.Controls.Add(Me.hardNum)
        Me.PanelGetDet.Controls.Add(Me.Label4)
        Me.PanelGetDet.Controls.Add(Me.orderNum)
        Me.PanelGetDet.Controls.Add(Me.lbloNum)
        Me.PanelGetDet.Controls.Add(Me.Qty)
        Me.PanelGetDet.Controls.Add(Me.Label6)
        Me.PanelGetDet.Controls.Add(Me.RecNote)
        Me.PanelGetDet.Controls.Add(Me.Label2)
        Me.PanelGetDet.Controls.Add(Me.cmdLineOk)
        Me.PanelGetDet.Location = New System.Drawing.Point(13, 66)
        Me.PanelGetDet.Name = "PanelGetDet"
        Me.PanelGetDet.Size = New System.Drawing.Size(901, 234)
        Me.PanelGetDet.TabIndex = 7
        Me.PanelGetDet.Visible = False
        '
        'NituvNum
        '
        Me.NituvNum.Location = New System.Drawing.Point(684, 32)
        Me.NituvNum.MaxLength = 10
        Me.NituvNum.Name = "NituvNum"
        Me.NituvNum.Size = New System.Drawing.Size(203, 26)
        Me.NituvNum.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(804, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 23)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "מספר ניתוב"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdFindLine
        '
        Me.cmdFindLine.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFindLine.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdFindLine.Location = New System.Drawing.Point(760, 70)
        Me.cmdFindLine.Name = "cmdFindLine"
        Me.cmdFindLine.Size = New System.Drawing.Size(127, 37)
        Me.cmdFindLine.TabIndex = 1
        Me.cmdFindLine.Text = "בחירת שורה"
        Me.cmdFindLine.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(528, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(4, 210)
        Me.Panel2.TabIndex = 19
        '
        'hardNum
        '
        Me.hardNum.Enabled = False
        Me.hardNum.Location = New System.Drawing.Point(108, 24)
        Me.hardNum.Name = "hardNum"
        Me.hardNum.Size = New System.Drawing.Size(312, 26)
        Me.hardNum.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(426, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 23)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "מספר קשיח"
        '
        'orderNum
        '
        Me.orderNum.Enabled = False
        Me.orderNum.Location = New System.Drawing.Point(269, 60)
        Me.orderNum.Name = "orderNum"
        Me.orderNum.Size = New System.Drawing.Size(151, 26)
        Me.orderNum.TabIndex = 8
        '
        'lbloNum
        '
        Me.lbloNum.Location = New System.Drawing.Point(426, 63)
        Me.lbloNum.Name = "lbloNum"
        Me.lbloNum.Size = New System.Drawing.Size(91, 23)
        Me.lbloNum.TabIndex = 21
        Me.lbloNum.Text = "קוד הזמנה"
        '
        'Qty
        '
        Me.Qty.Enabled = False
        Me.Qty.Location = New System.Drawing.Point(269, 96)
        Me.Qty.MaxLength = 10
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(151, 26)
        Me.Qty.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(426, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "כמות שהתקבלה"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RecNote
        '
        Me.RecNote.Enabled = False
        Me.RecNote.Location = New System.Drawing.Point(108, 132)
        Me.RecNote.MaxLength = 50
        Me.RecNote.Name = "RecNote"
        Me.RecNote.Size = New System.Drawing.Size(312, 26)
        Me.RecNote.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(426, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 23)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "הערות"
        '
        'cmdLineOk
        '
        Me.cmdLineOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLineOk.Enabled = False
        Me.cmdLineOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdLineOk.Image = CType(resources.GetObject("cmdLineOk.Image"), System.Drawing.Image)
        Me.cmdLineOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdLineOk.Location = New System.Drawing.Point(159, 175)
        Me.cmdLineOk.Name = "cmdLineOk"
        Me.cmdLineOk.Size = New System.Drawing.Size(106, 35)
        Me.cmdLineOk.TabIndex = 4
        Me.cmdLineOk.Text = "אישור"
        Me.cmdLineOk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLineOk.UseVisualStyleBackColor = False
        '
        'cmdCalendar
        '
        Me.cmdCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalendar.Image = CType(resources.GetObject("cmdCalendar.Image"), System.Drawing.Image)
        Me.cmdCalendar.Location = New System.Drawing.Point(612, 32)
        Me.cmdCalendar.Name = "cmdCalendar"
        Me.cmdCalendar.Size = New System.Drawing.Size(30, 25)
        Me.cmdCalendar.TabIndex = 4
        Me.cmdCalendar.UseVisualStyleBackColor = False
        '
        'GetDocDate
        '
        Me.GetDocDate.Enabled = False
        Me.GetDocDate.Location = New System.Drawing.Point(646, 32)
        Me.GetDocDate.Name = "GetDocDate"
        Me.GetDocDate.Size = New System.Drawing.Size(140, 26)
        Me.GetDocDate.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(792, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "תאריך קבלה"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(13, 9)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(44, 39)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = vbCrLf
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(925, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'frmGetH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1050, 561)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PanelAll)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmGetH"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "קבלת קשיחים"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelAll.ResumeLayout(False)
        Me.PanelAll.PerformLayout()
        Me.PanelGetDet.ResumeLayout(False)
        Me.PanelGetDet.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelAll As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCalendar As System.Windows.Forms.Button
    Friend WithEvents GetDocDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelGetDet As System.Windows.Forms.Panel
    Friend WithEvents NituvNum As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdFindLine As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents hardNum As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents orderNum As System.Windows.Forms.TextBox
    Friend WithEvents lbloNum As System.Windows.Forms.Label
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents RecNote As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdLineOk As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GetList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGetM))
        Me.PanelAll = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.GetList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelGetDet = New System.Windows.Forms.Panel()
        Me.NituvNum = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdFindLine = New System.Windows.Forms.Button()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Qty = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lotNum = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RecNote = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdLineOk = New System.Windows.Forms.Button()
        Me.cmdCalendar = New System.Windows.Forms.Button()
        Me.GetDocDate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.PanelAll.SuspendLayout()
        Me.PanelGetDet.SuspendLayout()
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
        Me.Label1.Text = "קבלת חומר"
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
        Me.GetList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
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
        Me.ColumnHeader1.Text = "מספר ניתוב"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "קוד הזמנה"
        Me.ColumnHeader2.Width = 110
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "קוד חומר"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "חומר"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "כמות הזמנה"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "כמות שהתקבלה"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "# LOT"
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "הערות"
        Me.ColumnHeader8.Width = 200
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "RECID"
        Me.ColumnHeader9.Width = 0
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
        Me.PanelGetDet.Controls.Add(Me.lblLine)
        Me.PanelGetDet.Controls.Add(Me.Panel2)
        Me.PanelGetDet.Controls.Add(Me.Qty)
        Me.PanelGetDet.Controls.Add(Me.Label6)
        Me.PanelGetDet.Controls.Add(Me.lotNum)
        Me.PanelGetDet.Controls.Add(Me.Label4)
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
        Me.cmdFindLine.Location = New System.Drawing.Point(566, 28)
        Me.cmdFindLine.Name = "cmdFindLine"
        Me.cmdFindLine.Size = New System.Drawing.Size(112, 33)
        Me.cmdFindLine.TabIndex = 1
        Me.cmdFindLine.Text = "בחר שורה"
        Me.cmdFindLine.UseVisualStyleBackColor = False
        '
        'lblLine
        '
        Me.lblLine.Location = New System.Drawing.Point(566, 80)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(322, 60)
        Me.lblLine.TabIndex = 22
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(528, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(4, 210)
        Me.Panel2.TabIndex = 19
        '
        'Qty
        '
        Me.Qty.Enabled = False
        Me.Qty.Location = New System.Drawing.Point(269, 24)
        Me.Qty.MaxLength = 10
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(151, 26)
        Me.Qty.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(426, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 23)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "כמות שהתקבלה"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lotNum
        '
        Me.lotNum.Enabled = False
        Me.lotNum.Location = New System.Drawing.Point(108, 63)
        Me.lotNum.MaxLength = 30
        Me.lotNum.Name = "lotNum"
        Me.lotNum.Size = New System.Drawing.Size(312, 26)
        Me.lotNum.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(426, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 23)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "# LOT"
        '
        'RecNote
        '
        Me.RecNote.Enabled = False
        Me.RecNote.Location = New System.Drawing.Point(108, 102)
        Me.RecNote.MaxLength = 50
        Me.RecNote.Name = "RecNote"
        Me.RecNote.Size = New System.Drawing.Size(312, 26)
        Me.RecNote.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(426, 105)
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
        Me.cmdLineOk.Location = New System.Drawing.Point(159, 145)
        Me.cmdLineOk.Name = "cmdLineOk"
        Me.cmdLineOk.Size = New System.Drawing.Size(106, 35)
        Me.cmdLineOk.TabIndex = 5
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
        'frmGetM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1050, 561)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PanelAll)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmGetM"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "קבלת חומר"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelAll.ResumeLayout(False)
        Me.PanelAll.PerformLayout()
        Me.PanelGetDet.ResumeLayout(False)
        Me.PanelGetDet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelAll As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GetList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelGetDet As System.Windows.Forms.Panel
    Friend WithEvents NituvNum As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdFindLine As System.Windows.Forms.Button
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lotNum As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RecNote As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdLineOk As System.Windows.Forms.Button
    Friend WithEvents cmdCalendar As System.Windows.Forms.Button
    Friend WithEvents GetDocDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class

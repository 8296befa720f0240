<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeeQ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeeQ))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.FilterGroup = New System.Windows.Forms.GroupBox()
        Me.cmdCalendar = New System.Windows.Forms.Button()
        Me.item = New System.Windows.Forms.RadioButton()
        Me.work = New System.Windows.Forms.RadioButton()
        Me.cust = New System.Windows.Forms.RadioButton()
        Me.ansDate = New System.Windows.Forms.RadioButton()
        Me.qNum = New System.Windows.Forms.RadioButton()
        Me.cmdFilterFind = New System.Windows.Forms.Button()
        Me.rec_date = New System.Windows.Forms.RadioButton()
        Me.Nituv = New System.Windows.Forms.RadioButton()
        Me.val = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.workNum = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.itemNum = New System.Windows.Forms.TextBox()
        Me.cmdlistQ = New System.Windows.Forms.Button()
        Me.cmdNewQ = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.FilterGroup.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Khaki
        Me.Panel2.Controls.Add(Me.FilterGroup)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.cmdlistQ)
        Me.Panel2.Controls.Add(Me.cmdNewQ)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(620, 409)
        Me.Panel2.TabIndex = 1
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.cmdCalendar)
        Me.FilterGroup.Controls.Add(Me.item)
        Me.FilterGroup.Controls.Add(Me.work)
        Me.FilterGroup.Controls.Add(Me.cust)
        Me.FilterGroup.Controls.Add(Me.ansDate)
        Me.FilterGroup.Controls.Add(Me.qNum)
        Me.FilterGroup.Controls.Add(Me.cmdFilterFind)
        Me.FilterGroup.Controls.Add(Me.rec_date)
        Me.FilterGroup.Controls.Add(Me.Nituv)
        Me.FilterGroup.Controls.Add(Me.val)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 187)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(592, 208)
        Me.FilterGroup.TabIndex = 93
        Me.FilterGroup.TabStop = False
        Me.FilterGroup.Text = "עיון לפי "
        '
        'cmdCalendar
        '
        Me.cmdCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalendar.Enabled = False
        Me.cmdCalendar.Image = CType(resources.GetObject("cmdCalendar.Image"), System.Drawing.Image)
        Me.cmdCalendar.Location = New System.Drawing.Point(84, 161)
        Me.cmdCalendar.Name = "cmdCalendar"
        Me.cmdCalendar.Size = New System.Drawing.Size(34, 26)
        Me.cmdCalendar.TabIndex = 12
        Me.cmdCalendar.UseVisualStyleBackColor = False
        '
        'item
        '
        Me.item.AutoSize = True
        Me.item.Location = New System.Drawing.Point(303, 123)
        Me.item.Name = "item"
        Me.item.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.item.Size = New System.Drawing.Size(99, 23)
        Me.item.TabIndex = 11
        Me.item.Text = "מספר פריט"
        Me.item.UseVisualStyleBackColor = True
        '
        'work
        '
        Me.work.AutoSize = True
        Me.work.Location = New System.Drawing.Point(293, 81)
        Me.work.Name = "work"
        Me.work.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.work.Size = New System.Drawing.Size(109, 23)
        Me.work.TabIndex = 10
        Me.work.Text = "מספר עבודה"
        Me.work.UseVisualStyleBackColor = True
        '
        'cust
        '
        Me.cust.AutoSize = True
        Me.cust.Location = New System.Drawing.Point(484, 161)
        Me.cust.Name = "cust"
        Me.cust.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cust.Size = New System.Drawing.Size(92, 23)
        Me.cust.TabIndex = 9
        Me.cust.Text = "לקוח מכיל"
        Me.cust.UseVisualStyleBackColor = True
        '
        'ansDate
        '
        Me.ansDate.AutoSize = True
        Me.ansDate.Location = New System.Drawing.Point(459, 123)
        Me.ansDate.Name = "ansDate"
        Me.ansDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ansDate.Size = New System.Drawing.Size(117, 23)
        Me.ansDate.TabIndex = 8
        Me.ansDate.Text = "תאריך תשובה"
        Me.ansDate.UseVisualStyleBackColor = True
        '
        'qNum
        '
        Me.qNum.AutoSize = True
        Me.qNum.Checked = True
        Me.qNum.Location = New System.Drawing.Point(469, 41)
        Me.qNum.Name = "qNum"
        Me.qNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.qNum.Size = New System.Drawing.Size(107, 23)
        Me.qNum.TabIndex = 7
        Me.qNum.TabStop = True
        Me.qNum.Text = "מספר שאלה"
        Me.qNum.UseVisualStyleBackColor = True
        '
        'cmdFilterFind
        '
        Me.cmdFilterFind.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFilterFind.Location = New System.Drawing.Point(6, 162)
        Me.cmdFilterFind.Name = "cmdFilterFind"
        Me.cmdFilterFind.Size = New System.Drawing.Size(72, 25)
        Me.cmdFilterFind.TabIndex = 6
        Me.cmdFilterFind.Text = "חפש"
        Me.cmdFilterFind.UseVisualStyleBackColor = False
        '
        'rec_date
        '
        Me.rec_date.AutoSize = True
        Me.rec_date.Location = New System.Drawing.Point(466, 81)
        Me.rec_date.Name = "rec_date"
        Me.rec_date.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rec_date.Size = New System.Drawing.Size(110, 23)
        Me.rec_date.TabIndex = 1
        Me.rec_date.Text = "תאריך שאלה"
        Me.rec_date.UseVisualStyleBackColor = True
        '
        'Nituv
        '
        Me.Nituv.AutoSize = True
        Me.Nituv.Location = New System.Drawing.Point(300, 41)
        Me.Nituv.Name = "Nituv"
        Me.Nituv.Size = New System.Drawing.Size(102, 23)
        Me.Nituv.TabIndex = 0
        Me.Nituv.Text = "מספר ניתוב"
        Me.Nituv.UseVisualStyleBackColor = True
        '
        'val
        '
        Me.val.Location = New System.Drawing.Point(124, 161)
        Me.val.Name = "val"
        Me.val.Size = New System.Drawing.Size(152, 26)
        Me.val.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.workNum)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.cmdFind)
        Me.GroupBox4.Controls.Add(Me.itemNum)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 67)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(592, 114)
        Me.GroupBox4.TabIndex = 92
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "חיפוש מדויק"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(239, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 23)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "מספר עבודה"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'workNum
        '
        Me.workNum.Location = New System.Drawing.Point(88, 39)
        Me.workNum.Name = "workNum"
        Me.workNum.Size = New System.Drawing.Size(150, 26)
        Me.workNum.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(494, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "מספר פריט"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdFind
        '
        Me.cmdFind.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFind.Location = New System.Drawing.Point(6, 83)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(72, 25)
        Me.cmdFind.TabIndex = 2
        Me.cmdFind.Text = "חפש"
        Me.cmdFind.UseVisualStyleBackColor = False
        '
        'itemNum
        '
        Me.itemNum.Location = New System.Drawing.Point(338, 40)
        Me.itemNum.Name = "itemNum"
        Me.itemNum.Size = New System.Drawing.Size(150, 26)
        Me.itemNum.TabIndex = 0
        '
        'cmdlistQ
        '
        Me.cmdlistQ.BackColor = System.Drawing.SystemColors.Control
        Me.cmdlistQ.Image = CType(resources.GetObject("cmdlistQ.Image"), System.Drawing.Image)
        Me.cmdlistQ.Location = New System.Drawing.Point(100, 23)
        Me.cmdlistQ.Name = "cmdlistQ"
        Me.cmdlistQ.Size = New System.Drawing.Size(30, 25)
        Me.cmdlistQ.TabIndex = 17
        Me.cmdlistQ.UseVisualStyleBackColor = False
        '
        'cmdNewQ
        '
        Me.cmdNewQ.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewQ.Image = CType(resources.GetObject("cmdNewQ.Image"), System.Drawing.Image)
        Me.cmdNewQ.Location = New System.Drawing.Point(64, 23)
        Me.cmdNewQ.Name = "cmdNewQ"
        Me.cmdNewQ.Size = New System.Drawing.Size(30, 25)
        Me.cmdNewQ.TabIndex = 16
        Me.cmdNewQ.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(13, 9)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(44, 39)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Text = vbCrLf
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(411, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "שאלות/תשובות - עיון"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSeeQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Khaki
        Me.ClientSize = New System.Drawing.Size(620, 409)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmSeeQ"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "שאלות/תשובות - עיון"
        Me.Panel2.ResumeLayout(False)
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdlistQ As System.Windows.Forms.Button
    Friend WithEvents cmdNewQ As System.Windows.Forms.Button
    Friend WithEvents FilterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFilterFind As System.Windows.Forms.Button
    Friend WithEvents rec_date As System.Windows.Forms.RadioButton
    Friend WithEvents Nituv As System.Windows.Forms.RadioButton
    Friend WithEvents val As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFind As System.Windows.Forms.Button
    Friend WithEvents itemNum As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents workNum As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cust As System.Windows.Forms.RadioButton
    Friend WithEvents ansDate As System.Windows.Forms.RadioButton
    Friend WithEvents qNum As System.Windows.Forms.RadioButton
    Friend WithEvents item As System.Windows.Forms.RadioButton
    Friend WithEvents work As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCalendar As System.Windows.Forms.Button
End Class

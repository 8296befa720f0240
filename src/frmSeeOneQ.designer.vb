<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeeOneQ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeeOneQ))
        Me.lblHead = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        Me.cmdDoc = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblqNituv = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblitemNum = New System.Windows.Forms.Label
        Me.lblqcust = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.qDate = New System.Windows.Forms.Label
        Me.qNum = New System.Windows.Forms.Label
        Me.aDate = New System.Windows.Forms.Label
        Me.lblwork = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdGetAns = New System.Windows.Forms.Button
        Me.cmdAnsDoc = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblAnsDoc = New System.Windows.Forms.TextBox
        Me.lblDoc = New System.Windows.Forms.TextBox
        Me.cmdUpdDoc = New System.Windows.Forms.Button
        Me.cmdUpdAnsDoc = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHead
        '
        Me.lblHead.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHead.Location = New System.Drawing.Point(59, 16)
        Me.lblHead.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Size = New System.Drawing.Size(411, 26)
        Me.lblHead.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(478, 9)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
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
        'cmdDoc
        '
        Me.cmdDoc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDoc.Image = CType(resources.GetObject("cmdDoc.Image"), System.Drawing.Image)
        Me.cmdDoc.Location = New System.Drawing.Point(387, 294)
        Me.cmdDoc.Name = "cmdDoc"
        Me.cmdDoc.Size = New System.Drawing.Size(66, 25)
        Me.cmdDoc.TabIndex = 51
        Me.cmdDoc.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(428, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 23)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "מספר שאלה"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblqNituv
        '
        Me.lblqNituv.BackColor = System.Drawing.Color.Beige
        Me.lblqNituv.Location = New System.Drawing.Point(184, 127)
        Me.lblqNituv.Name = "lblqNituv"
        Me.lblqNituv.Size = New System.Drawing.Size(233, 23)
        Me.lblqNituv.TabIndex = 43
        Me.lblqNituv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(423, 294)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 23)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "שאלה"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(423, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 23)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "תאריך שאלה"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(435, 127)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 23)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "מספר ניתוב"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblitemNum
        '
        Me.lblitemNum.BackColor = System.Drawing.Color.Beige
        Me.lblitemNum.Location = New System.Drawing.Point(184, 161)
        Me.lblitemNum.Name = "lblitemNum"
        Me.lblitemNum.Size = New System.Drawing.Size(233, 23)
        Me.lblitemNum.TabIndex = 45
        Me.lblitemNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblqcust
        '
        Me.lblqcust.BackColor = System.Drawing.Color.Beige
        Me.lblqcust.Location = New System.Drawing.Point(184, 228)
        Me.lblqcust.Name = "lblqcust"
        Me.lblqcust.Size = New System.Drawing.Size(233, 23)
        Me.lblqcust.TabIndex = 50
        Me.lblqcust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(435, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 26)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "מספר פריט"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblID
        '
        Me.lblID.BackColor = System.Drawing.Color.Khaki
        Me.lblID.Location = New System.Drawing.Point(132, 104)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(115, 24)
        Me.lblID.TabIndex = 47
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblID.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(435, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 23)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "לקוח"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(415, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 23)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "תאריך תשובה"
        '
        'qDate
        '
        Me.qDate.BackColor = System.Drawing.Color.Beige
        Me.qDate.Location = New System.Drawing.Point(184, 61)
        Me.qDate.Name = "qDate"
        Me.qDate.Size = New System.Drawing.Size(233, 23)
        Me.qDate.TabIndex = 52
        Me.qDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'qNum
        '
        Me.qNum.BackColor = System.Drawing.Color.Beige
        Me.qNum.Location = New System.Drawing.Point(184, 94)
        Me.qNum.Name = "qNum"
        Me.qNum.Size = New System.Drawing.Size(233, 23)
        Me.qNum.TabIndex = 53
        Me.qNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'aDate
        '
        Me.aDate.BackColor = System.Drawing.Color.Beige
        Me.aDate.Location = New System.Drawing.Point(184, 262)
        Me.aDate.Name = "aDate"
        Me.aDate.Size = New System.Drawing.Size(233, 23)
        Me.aDate.TabIndex = 54
        Me.aDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblwork
        '
        Me.lblwork.BackColor = System.Drawing.Color.Beige
        Me.lblwork.Location = New System.Drawing.Point(184, 194)
        Me.lblwork.Name = "lblwork"
        Me.lblwork.Size = New System.Drawing.Size(233, 23)
        Me.lblwork.TabIndex = 57
        Me.lblwork.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(428, 193)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 26)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "מספר עבודה"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdGetAns
        '
        Me.cmdGetAns.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetAns.Enabled = False
        Me.cmdGetAns.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdGetAns.Image = CType(resources.GetObject("cmdGetAns.Image"), System.Drawing.Image)
        Me.cmdGetAns.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdGetAns.Location = New System.Drawing.Point(65, 9)
        Me.cmdGetAns.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdGetAns.Name = "cmdGetAns"
        Me.cmdGetAns.Size = New System.Drawing.Size(82, 39)
        Me.cmdGetAns.TabIndex = 58
        Me.cmdGetAns.Text = "תשובה"
        Me.cmdGetAns.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGetAns.UseVisualStyleBackColor = False
        '
        'cmdAnsDoc
        '
        Me.cmdAnsDoc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnsDoc.Image = CType(resources.GetObject("cmdAnsDoc.Image"), System.Drawing.Image)
        Me.cmdAnsDoc.Location = New System.Drawing.Point(387, 328)
        Me.cmdAnsDoc.Name = "cmdAnsDoc"
        Me.cmdAnsDoc.Size = New System.Drawing.Size(66, 25)
        Me.cmdAnsDoc.TabIndex = 60
        Me.cmdAnsDoc.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(422, 328)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 23)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "תשובה"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAnsDoc
        '
        Me.lblAnsDoc.BackColor = System.Drawing.Color.Beige
        Me.lblAnsDoc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAnsDoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAnsDoc.Location = New System.Drawing.Point(76, 332)
        Me.lblAnsDoc.Name = "lblAnsDoc"
        Me.lblAnsDoc.ReadOnly = True
        Me.lblAnsDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAnsDoc.Size = New System.Drawing.Size(305, 19)
        Me.lblAnsDoc.TabIndex = 62
        Me.lblAnsDoc.TabStop = False
        '
        'lblDoc
        '
        Me.lblDoc.BackColor = System.Drawing.Color.Beige
        Me.lblDoc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDoc.Location = New System.Drawing.Point(76, 296)
        Me.lblDoc.Name = "lblDoc"
        Me.lblDoc.ReadOnly = True
        Me.lblDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDoc.Size = New System.Drawing.Size(305, 19)
        Me.lblDoc.TabIndex = 63
        Me.lblDoc.TabStop = False
        '
        'cmdUpdDoc
        '
        Me.cmdUpdDoc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdDoc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdUpdDoc.Location = New System.Drawing.Point(13, 294)
        Me.cmdUpdDoc.Name = "cmdUpdDoc"
        Me.cmdUpdDoc.Size = New System.Drawing.Size(57, 25)
        Me.cmdUpdDoc.TabIndex = 64
        Me.cmdUpdDoc.Text = "עדכון"
        Me.cmdUpdDoc.UseVisualStyleBackColor = False
        '
        'cmdUpdAnsDoc
        '
        Me.cmdUpdAnsDoc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdAnsDoc.Enabled = False
        Me.cmdUpdAnsDoc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdUpdAnsDoc.Location = New System.Drawing.Point(13, 328)
        Me.cmdUpdAnsDoc.Name = "cmdUpdAnsDoc"
        Me.cmdUpdAnsDoc.Size = New System.Drawing.Size(57, 25)
        Me.cmdUpdAnsDoc.TabIndex = 65
        Me.cmdUpdAnsDoc.Text = "עדכון"
        Me.cmdUpdAnsDoc.UseVisualStyleBackColor = False
        '
        'frmSeeOneQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Khaki
        Me.ClientSize = New System.Drawing.Size(525, 362)
        Me.Controls.Add(Me.cmdUpdAnsDoc)
        Me.Controls.Add(Me.cmdUpdDoc)
        Me.Controls.Add(Me.lblDoc)
        Me.Controls.Add(Me.lblAnsDoc)
        Me.Controls.Add(Me.cmdAnsDoc)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdGetAns)
        Me.Controls.Add(Me.lblwork)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.qDate)
        Me.Controls.Add(Me.qNum)
        Me.Controls.Add(Me.aDate)
        Me.Controls.Add(Me.cmdDoc)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblqNituv)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblitemNum)
        Me.Controls.Add(Me.lblqcust)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblHead)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeeOneQ"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHead As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents commOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdDoc As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblqNituv As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblitemNum As System.Windows.Forms.Label
    Friend WithEvents lblqcust As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents qDate As System.Windows.Forms.Label
    Friend WithEvents qNum As System.Windows.Forms.Label
    Friend WithEvents aDate As System.Windows.Forms.Label
    Friend WithEvents lblwork As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdGetAns As System.Windows.Forms.Button
    Friend WithEvents cmdAnsDoc As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAnsDoc As System.Windows.Forms.TextBox
    Friend WithEvents lblDoc As System.Windows.Forms.TextBox
    Friend WithEvents cmdUpdDoc As System.Windows.Forms.Button
    Friend WithEvents cmdUpdAnsDoc As System.Windows.Forms.Button

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQ))
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SugGroup = New System.Windows.Forms.GroupBox
        Me.q_mrb = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.q_qa = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.a_mrb = New System.Windows.Forms.RadioButton
        Me.a_qa = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cmdDoc = New System.Windows.Forms.Button
        Me.doc = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblqcust = New System.Windows.Forms.Label
        Me.lblitemNum = New System.Windows.Forms.Label
        Me.lblqNituv = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblQ = New System.Windows.Forms.Label
        Me.qNum = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.qNituvNum = New System.Windows.Forms.TextBox
        Me.cmdqCalendar = New System.Windows.Forms.Button
        Me.qDate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdqCancel = New System.Windows.Forms.Button
        Me.cmdqOk = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.cmdAnsDoc = New System.Windows.Forms.Button
        Me.ansDoc = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.aqNituvNum = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblaqnum = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.lblqdate = New System.Windows.Forms.Label
        Me.lblaNituv = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblA = New System.Windows.Forms.Label
        Me.aqNum = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmdaCalendar = New System.Windows.Forms.Button
        Me.aDate = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdaCancel = New System.Windows.Forms.Button
        Me.cmdaOk = New System.Windows.Forms.Button
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SugGroup.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(-189, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(925, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "שאלות - תשובות - MRB"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(744, 9)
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
        'SugGroup
        '
        Me.SugGroup.Controls.Add(Me.q_mrb)
        Me.SugGroup.Controls.Add(Me.Panel2)
        Me.SugGroup.Controls.Add(Me.q_qa)
        Me.SugGroup.Controls.Add(Me.Label4)
        Me.SugGroup.Controls.Add(Me.a_mrb)
        Me.SugGroup.Controls.Add(Me.a_qa)
        Me.SugGroup.Controls.Add(Me.Label2)
        Me.SugGroup.Controls.Add(Me.Panel4)
        Me.SugGroup.Controls.Add(Me.Panel3)
        Me.SugGroup.Location = New System.Drawing.Point(13, 55)
        Me.SugGroup.Name = "SugGroup"
        Me.SugGroup.Size = New System.Drawing.Size(771, 380)
        Me.SugGroup.TabIndex = 7
        Me.SugGroup.TabStop = False
        Me.SugGroup.Text = "פעולה"
        '
        'q_mrb
        '
        Me.q_mrb.AutoSize = True
        Me.q_mrb.BackColor = System.Drawing.Color.Beige
        Me.q_mrb.Location = New System.Drawing.Point(548, 26)
        Me.q_mrb.Name = "q_mrb"
        Me.q_mrb.Size = New System.Drawing.Size(64, 23)
        Me.q_mrb.TabIndex = 13
        Me.q_mrb.TabStop = True
        Me.q_mrb.Text = "MRB"
        Me.q_mrb.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(380, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(5, 348)
        Me.Panel2.TabIndex = 64
        '
        'q_qa
        '
        Me.q_qa.BackColor = System.Drawing.Color.Beige
        Me.q_qa.Location = New System.Drawing.Point(595, 26)
        Me.q_qa.Name = "q_qa"
        Me.q_qa.Size = New System.Drawing.Size(87, 23)
        Me.q_qa.TabIndex = 12
        Me.q_qa.TabStop = True
        Me.q_qa.Text = "QA"
        Me.q_qa.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Beige
        Me.Label4.Location = New System.Drawing.Point(678, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 23)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "שאלות"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'a_mrb
        '
        Me.a_mrb.AutoSize = True
        Me.a_mrb.BackColor = System.Drawing.Color.Beige
        Me.a_mrb.Location = New System.Drawing.Point(160, 25)
        Me.a_mrb.Name = "a_mrb"
        Me.a_mrb.Size = New System.Drawing.Size(64, 23)
        Me.a_mrb.TabIndex = 7
        Me.a_mrb.TabStop = True
        Me.a_mrb.Text = "MRB"
        Me.a_mrb.UseVisualStyleBackColor = False
        '
        'a_qa
        '
        Me.a_qa.BackColor = System.Drawing.Color.Beige
        Me.a_qa.Location = New System.Drawing.Point(207, 25)
        Me.a_qa.Name = "a_qa"
        Me.a_qa.Size = New System.Drawing.Size(87, 23)
        Me.a_qa.TabIndex = 6
        Me.a_qa.TabStop = True
        Me.a_qa.Text = "QA"
        Me.a_qa.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Beige
        Me.Label2.Location = New System.Drawing.Point(284, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 23)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "תשובות"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Beige
        Me.Panel4.Controls.Add(Me.cmdDoc)
        Me.Panel4.Controls.Add(Me.doc)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Controls.Add(Me.lblQ)
        Me.Panel4.Controls.Add(Me.qNum)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.qNituvNum)
        Me.Panel4.Controls.Add(Me.cmdqCalendar)
        Me.Panel4.Controls.Add(Me.qDate)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.cmdqCancel)
        Me.Panel4.Controls.Add(Me.cmdqOk)
        Me.Panel4.Location = New System.Drawing.Point(397, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(364, 326)
        Me.Panel4.TabIndex = 10
        '
        'cmdDoc
        '
        Me.cmdDoc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDoc.Enabled = False
        Me.cmdDoc.Location = New System.Drawing.Point(259, 93)
        Me.cmdDoc.Name = "cmdDoc"
        Me.cmdDoc.Size = New System.Drawing.Size(30, 25)
        Me.cmdDoc.TabIndex = 32
        Me.cmdDoc.Text = "..."
        Me.cmdDoc.UseVisualStyleBackColor = False
        '
        'doc
        '
        Me.doc.Enabled = False
        Me.doc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.doc.Location = New System.Drawing.Point(18, 92)
        Me.doc.MaxLength = 20
        Me.doc.Name = "doc"
        Me.doc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.doc.Size = New System.Drawing.Size(235, 26)
        Me.doc.TabIndex = 30
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(252, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 23)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "מסמך"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Khaki
        Me.GroupBox1.Controls.Add(Me.lblqcust)
        Me.GroupBox1.Controls.Add(Me.lblitemNum)
        Me.GroupBox1.Controls.Add(Me.lblqNituv)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 172)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 97)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "נתוני ניתוב "
        '
        'lblqcust
        '
        Me.lblqcust.Location = New System.Drawing.Point(6, 70)
        Me.lblqcust.Name = "lblqcust"
        Me.lblqcust.Size = New System.Drawing.Size(233, 23)
        Me.lblqcust.TabIndex = 31
        Me.lblqcust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblitemNum
        '
        Me.lblitemNum.BackColor = System.Drawing.Color.Khaki
        Me.lblitemNum.Location = New System.Drawing.Point(6, 42)
        Me.lblitemNum.Name = "lblitemNum"
        Me.lblitemNum.Size = New System.Drawing.Size(233, 25)
        Me.lblitemNum.TabIndex = 30
        Me.lblitemNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblqNituv
        '
        Me.lblqNituv.Location = New System.Drawing.Point(6, 20)
        Me.lblqNituv.Name = "lblqNituv"
        Me.lblqNituv.Size = New System.Drawing.Size(233, 23)
        Me.lblqNituv.TabIndex = 29
        Me.lblqNituv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(234, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 23)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "לקוח"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(234, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 26)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "מספר פריט"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(234, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 23)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "מספר ניתוב"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQ
        '
        Me.lblQ.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblQ.Location = New System.Drawing.Point(0, 0)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(76, 37)
        Me.lblQ.TabIndex = 28
        Me.lblQ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'qNum
        '
        Me.qNum.Enabled = False
        Me.qNum.Location = New System.Drawing.Point(101, 55)
        Me.qNum.MaxLength = 20
        Me.qNum.Name = "qNum"
        Me.qNum.Size = New System.Drawing.Size(152, 26)
        Me.qNum.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(252, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 23)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "מספר שאלה"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(259, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 23)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "מספר ניתוב"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'qNituvNum
        '
        Me.qNituvNum.Enabled = False
        Me.qNituvNum.Location = New System.Drawing.Point(101, 133)
        Me.qNituvNum.MaxLength = 10
        Me.qNituvNum.Name = "qNituvNum"
        Me.qNituvNum.Size = New System.Drawing.Size(152, 26)
        Me.qNituvNum.TabIndex = 24
        '
        'cmdqCalendar
        '
        Me.cmdqCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdqCalendar.Enabled = False
        Me.cmdqCalendar.Image = CType(resources.GetObject("cmdqCalendar.Image"), System.Drawing.Image)
        Me.cmdqCalendar.Location = New System.Drawing.Point(101, 12)
        Me.cmdqCalendar.Name = "cmdqCalendar"
        Me.cmdqCalendar.Size = New System.Drawing.Size(30, 25)
        Me.cmdqCalendar.TabIndex = 23
        Me.cmdqCalendar.UseVisualStyleBackColor = False
        '
        'qDate
        '
        Me.qDate.Enabled = False
        Me.qDate.Location = New System.Drawing.Point(137, 11)
        Me.qDate.Name = "qDate"
        Me.qDate.Size = New System.Drawing.Size(116, 26)
        Me.qDate.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(247, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 23)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "תאריך שאלה"
        '
        'cmdqCancel
        '
        Me.cmdqCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdqCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdqCancel.Enabled = False
        Me.cmdqCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdqCancel.Image = CType(resources.GetObject("cmdqCancel.Image"), System.Drawing.Image)
        Me.cmdqCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdqCancel.Location = New System.Drawing.Point(13, 280)
        Me.cmdqCancel.Name = "cmdqCancel"
        Me.cmdqCancel.Size = New System.Drawing.Size(95, 31)
        Me.cmdqCancel.TabIndex = 20
        Me.cmdqCancel.Text = "   ביטול "
        Me.cmdqCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdqCancel.UseVisualStyleBackColor = False
        '
        'cmdqOk
        '
        Me.cmdqOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdqOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdqOk.Enabled = False
        Me.cmdqOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdqOk.Image = CType(resources.GetObject("cmdqOk.Image"), System.Drawing.Image)
        Me.cmdqOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdqOk.Location = New System.Drawing.Point(259, 280)
        Me.cmdqOk.Name = "cmdqOk"
        Me.cmdqOk.Size = New System.Drawing.Size(95, 31)
        Me.cmdqOk.TabIndex = 19
        Me.cmdqOk.Text = "שמירה  "
        Me.cmdqOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdqOk.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Beige
        Me.Panel3.Controls.Add(Me.CheckBox1)
        Me.Panel3.Controls.Add(Me.cmdAnsDoc)
        Me.Panel3.Controls.Add(Me.ansDoc)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.aqNituvNum)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.lblA)
        Me.Panel3.Controls.Add(Me.aqNum)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.cmdaCalendar)
        Me.Panel3.Controls.Add(Me.aDate)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.cmdaCancel)
        Me.Panel3.Controls.Add(Me.cmdaOk)
        Me.Panel3.Location = New System.Drawing.Point(6, 48)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(364, 326)
        Me.Panel3.TabIndex = 9
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(89, 143)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(149, 23)
        Me.CheckBox1.TabIndex = 42
        Me.CheckBox1.Text = "נדרש עדכון שרטוט"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'cmdAnsDoc
        '
        Me.cmdAnsDoc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnsDoc.Enabled = False
        Me.cmdAnsDoc.Location = New System.Drawing.Point(247, 75)
        Me.cmdAnsDoc.Name = "cmdAnsDoc"
        Me.cmdAnsDoc.Size = New System.Drawing.Size(30, 25)
        Me.cmdAnsDoc.TabIndex = 41
        Me.cmdAnsDoc.Text = "..."
        Me.cmdAnsDoc.UseVisualStyleBackColor = False
        '
        'ansDoc
        '
        Me.ansDoc.Enabled = False
        Me.ansDoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ansDoc.Location = New System.Drawing.Point(6, 74)
        Me.ansDoc.MaxLength = 20
        Me.ansDoc.Name = "ansDoc"
        Me.ansDoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ansDoc.Size = New System.Drawing.Size(235, 26)
        Me.ansDoc.TabIndex = 39
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(278, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 23)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "מסמך"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(259, 109)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 23)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "מספר ניתוב"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'aqNituvNum
        '
        Me.aqNituvNum.Enabled = False
        Me.aqNituvNum.Location = New System.Drawing.Point(125, 106)
        Me.aqNituvNum.MaxLength = 10
        Me.aqNituvNum.Name = "aqNituvNum"
        Me.aqNituvNum.Size = New System.Drawing.Size(116, 26)
        Me.aqNituvNum.TabIndex = 37
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Khaki
        Me.GroupBox2.Controls.Add(Me.lblaqnum)
        Me.GroupBox2.Controls.Add(Me.lblID)
        Me.GroupBox2.Controls.Add(Me.lblqdate)
        Me.GroupBox2.Controls.Add(Me.lblaNituv)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 97)
        Me.GroupBox2.TabIndex = 36
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "נתוני שאלה "
        '
        'lblaqnum
        '
        Me.lblaqnum.BackColor = System.Drawing.Color.Khaki
        Me.lblaqnum.Location = New System.Drawing.Point(161, 81)
        Me.lblaqnum.Name = "lblaqnum"
        Me.lblaqnum.Size = New System.Drawing.Size(115, 24)
        Me.lblaqnum.TabIndex = 32
        Me.lblaqnum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblaqnum.Visible = False
        '
        'lblID
        '
        Me.lblID.BackColor = System.Drawing.Color.Khaki
        Me.lblID.Location = New System.Drawing.Point(6, 82)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(115, 24)
        Me.lblID.TabIndex = 31
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblID.Visible = False
        '
        'lblqdate
        '
        Me.lblqdate.BackColor = System.Drawing.Color.Khaki
        Me.lblqdate.Location = New System.Drawing.Point(7, 53)
        Me.lblqdate.Name = "lblqdate"
        Me.lblqdate.Size = New System.Drawing.Size(222, 37)
        Me.lblqdate.TabIndex = 30
        Me.lblqdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblaNituv
        '
        Me.lblaNituv.Location = New System.Drawing.Point(7, 28)
        Me.lblaNituv.Name = "lblaNituv"
        Me.lblaNituv.Size = New System.Drawing.Size(233, 23)
        Me.lblaNituv.TabIndex = 29
        Me.lblaNituv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(221, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 37)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "תאריך שאלה"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(236, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 23)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "מספר ניתוב"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblA
        '
        Me.lblA.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblA.Location = New System.Drawing.Point(0, 0)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(82, 37)
        Me.lblA.TabIndex = 35
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'aqNum
        '
        Me.aqNum.Enabled = False
        Me.aqNum.Location = New System.Drawing.Point(89, 42)
        Me.aqNum.MaxLength = 20
        Me.aqNum.Name = "aqNum"
        Me.aqNum.Size = New System.Drawing.Size(152, 26)
        Me.aqNum.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(252, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 23)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "מספר שאלה"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdaCalendar
        '
        Me.cmdaCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdaCalendar.Enabled = False
        Me.cmdaCalendar.Image = CType(resources.GetObject("cmdaCalendar.Image"), System.Drawing.Image)
        Me.cmdaCalendar.Location = New System.Drawing.Point(89, 10)
        Me.cmdaCalendar.Name = "cmdaCalendar"
        Me.cmdaCalendar.Size = New System.Drawing.Size(30, 26)
        Me.cmdaCalendar.TabIndex = 32
        Me.cmdaCalendar.UseVisualStyleBackColor = False
        '
        'aDate
        '
        Me.aDate.Enabled = False
        Me.aDate.Location = New System.Drawing.Point(125, 10)
        Me.aDate.Name = "aDate"
        Me.aDate.Size = New System.Drawing.Size(116, 26)
        Me.aDate.TabIndex = 31
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(247, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 23)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "תאריך תשובה"
        '
        'cmdaCancel
        '
        Me.cmdaCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdaCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdaCancel.Enabled = False
        Me.cmdaCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdaCancel.Image = CType(resources.GetObject("cmdaCancel.Image"), System.Drawing.Image)
        Me.cmdaCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdaCancel.Location = New System.Drawing.Point(16, 280)
        Me.cmdaCancel.Name = "cmdaCancel"
        Me.cmdaCancel.Size = New System.Drawing.Size(95, 31)
        Me.cmdaCancel.TabIndex = 29
        Me.cmdaCancel.Text = "   ביטול "
        Me.cmdaCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdaCancel.UseVisualStyleBackColor = False
        '
        'cmdaOk
        '
        Me.cmdaOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdaOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdaOk.Enabled = False
        Me.cmdaOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdaOk.Image = CType(resources.GetObject("cmdaOk.Image"), System.Drawing.Image)
        Me.cmdaOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdaOk.Location = New System.Drawing.Point(251, 280)
        Me.cmdaOk.Name = "cmdaOk"
        Me.cmdaOk.Size = New System.Drawing.Size(95, 31)
        Me.cmdaOk.TabIndex = 28
        Me.cmdaOk.Text = "שמירה  "
        Me.cmdaOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdaOk.UseVisualStyleBackColor = False
        '
        'frmQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Khaki
        Me.ClientSize = New System.Drawing.Size(793, 443)
        Me.Controls.Add(Me.SugGroup)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmQ"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "שאלות - תשובות - MRB"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SugGroup.ResumeLayout(False)
        Me.SugGroup.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents SugGroup As System.Windows.Forms.GroupBox
    Friend WithEvents q_mrb As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents q_qa As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents a_mrb As System.Windows.Forms.RadioButton
    Friend WithEvents a_qa As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents qNum As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents qNituvNum As System.Windows.Forms.TextBox
    Friend WithEvents cmdqCalendar As System.Windows.Forms.Button
    Friend WithEvents qDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdqCancel As System.Windows.Forms.Button
    Friend WithEvents cmdqOk As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents aqNum As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdaCalendar As System.Windows.Forms.Button
    Friend WithEvents aDate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdaCancel As System.Windows.Forms.Button
    Friend WithEvents cmdaOk As System.Windows.Forms.Button
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents lblA As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblqcust As System.Windows.Forms.Label
    Friend WithEvents lblitemNum As System.Windows.Forms.Label
    Friend WithEvents lblqNituv As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblqdate As System.Windows.Forms.Label
    Friend WithEvents lblaNituv As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblaqnum As System.Windows.Forms.Label
    Friend WithEvents cmdDoc As System.Windows.Forms.Button
    Friend WithEvents doc As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents commOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents aqNituvNum As System.Windows.Forms.TextBox
    Friend WithEvents cmdAnsDoc As System.Windows.Forms.Button
    Friend WithEvents ansDoc As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class

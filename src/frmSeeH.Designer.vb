<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeeH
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeeH))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CmdSeeHOpenHead = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.spkRadio = New System.Windows.Forms.RadioButton
        Me.custRadio = New System.Windows.Forms.RadioButton
        Me.itemNumRadio = New System.Windows.Forms.RadioButton
        Me.HardRadio = New System.Windows.Forms.RadioButton
        Me.cmdFindOrderDet = New System.Windows.Forms.Button
        Me.WorkNumRadio = New System.Windows.Forms.RadioButton
        Me.OrderNituvRadio = New System.Windows.Forms.RadioButton
        Me.orderDet = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdFinfOrderHead = New System.Windows.Forms.Button
        Me.cmdOrderCalendar = New System.Windows.Forms.Button
        Me.orderHead = New System.Windows.Forms.TextBox
        Me.OrderDateRadio = New System.Windows.Forms.RadioButton
        Me.OrderNumRadio = New System.Windows.Forms.RadioButton
        Me.cmdListOrderH = New System.Windows.Forms.Button
        Me.cmdNewOrderH = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GetSpkRadio = New System.Windows.Forms.RadioButton
        Me.GetCustRadio = New System.Windows.Forms.RadioButton
        Me.GorderNum = New System.Windows.Forms.RadioButton
        Me.GitemNumRadio = New System.Windows.Forms.RadioButton
        Me.cmdFindGetDet = New System.Windows.Forms.Button
        Me.GetHardRadio = New System.Windows.Forms.RadioButton
        Me.GetNituvRadio = New System.Windows.Forms.RadioButton
        Me.GetDet = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmdFinfGetHead = New System.Windows.Forms.Button
        Me.cmdGetCalendar = New System.Windows.Forms.Button
        Me.GetDate = New System.Windows.Forms.TextBox
        Me.GetMDateRadio = New System.Windows.Forms.RadioButton
        Me.cmdlistGetH = New System.Windows.Forms.Button
        Me.cmdNewGetH = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Panel1.Controls.Add(Me.CmdSeeHOpenHead)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.cmdListOrderH)
        Me.Panel1.Controls.Add(Me.cmdNewOrderH)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(379, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 456)
        Me.Panel1.TabIndex = 0
        '
        'CmdSeeHOpenHead
        '
        Me.CmdSeeHOpenHead.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSeeHOpenHead.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CmdSeeHOpenHead.Location = New System.Drawing.Point(48, 47)
        Me.CmdSeeHOpenHead.Name = "CmdSeeHOpenHead"
        Me.CmdSeeHOpenHead.Size = New System.Drawing.Size(136, 25)
        Me.CmdSeeHOpenHead.TabIndex = 93
        Me.CmdSeeHOpenHead.Text = "הזמנות פתוחות"
        Me.CmdSeeHOpenHead.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Button1.Location = New System.Drawing.Point(84, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 25)
        Me.Button1.TabIndex = 92
        Me.Button1.Text = "שורות פתוחות"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.spkRadio)
        Me.GroupBox2.Controls.Add(Me.custRadio)
        Me.GroupBox2.Controls.Add(Me.itemNumRadio)
        Me.GroupBox2.Controls.Add(Me.HardRadio)
        Me.GroupBox2.Controls.Add(Me.cmdFindOrderDet)
        Me.GroupBox2.Controls.Add(Me.WorkNumRadio)
        Me.GroupBox2.Controls.Add(Me.OrderNituvRadio)
        Me.GroupBox2.Controls.Add(Me.orderDet)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 210)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(350, 220)
        Me.GroupBox2.TabIndex = 91
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "שורות בהזמנה לפי"
        '
        'spkRadio
        '
        Me.spkRadio.AutoSize = True
        Me.spkRadio.Location = New System.Drawing.Point(245, 183)
        Me.spkRadio.Name = "spkRadio"
        Me.spkRadio.Size = New System.Drawing.Size(89, 23)
        Me.spkRadio.TabIndex = 88
        Me.spkRadio.Text = "ספק מכיל"
        Me.spkRadio.UseVisualStyleBackColor = True
        '
        'custRadio
        '
        Me.custRadio.AutoSize = True
        Me.custRadio.Location = New System.Drawing.Point(242, 154)
        Me.custRadio.Name = "custRadio"
        Me.custRadio.Size = New System.Drawing.Size(92, 23)
        Me.custRadio.TabIndex = 87
        Me.custRadio.Text = "לקוח מכיל"
        Me.custRadio.UseVisualStyleBackColor = True
        '
        'itemNumRadio
        '
        Me.itemNumRadio.AutoSize = True
        Me.itemNumRadio.Location = New System.Drawing.Point(235, 122)
        Me.itemNumRadio.Name = "itemNumRadio"
        Me.itemNumRadio.Size = New System.Drawing.Size(99, 23)
        Me.itemNumRadio.TabIndex = 86
        Me.itemNumRadio.Text = "מספר פריט"
        Me.itemNumRadio.UseVisualStyleBackColor = True
        '
        'HardRadio
        '
        Me.HardRadio.AutoSize = True
        Me.HardRadio.Location = New System.Drawing.Point(231, 93)
        Me.HardRadio.Name = "HardRadio"
        Me.HardRadio.Size = New System.Drawing.Size(103, 23)
        Me.HardRadio.TabIndex = 85
        Me.HardRadio.Text = "מספר קשיח"
        Me.HardRadio.UseVisualStyleBackColor = True
        '
        'cmdFindOrderDet
        '
        Me.cmdFindOrderDet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFindOrderDet.Location = New System.Drawing.Point(6, 183)
        Me.cmdFindOrderDet.Name = "cmdFindOrderDet"
        Me.cmdFindOrderDet.Size = New System.Drawing.Size(72, 25)
        Me.cmdFindOrderDet.TabIndex = 6
        Me.cmdFindOrderDet.Text = "חפש"
        Me.cmdFindOrderDet.UseVisualStyleBackColor = False
        '
        'WorkNumRadio
        '
        Me.WorkNumRadio.AutoSize = True
        Me.WorkNumRadio.Location = New System.Drawing.Point(225, 64)
        Me.WorkNumRadio.Name = "WorkNumRadio"
        Me.WorkNumRadio.Size = New System.Drawing.Size(109, 23)
        Me.WorkNumRadio.TabIndex = 1
        Me.WorkNumRadio.Text = "מספר עבודה"
        Me.WorkNumRadio.UseVisualStyleBackColor = True
        '
        'OrderNituvRadio
        '
        Me.OrderNituvRadio.AutoSize = True
        Me.OrderNituvRadio.Checked = True
        Me.OrderNituvRadio.Location = New System.Drawing.Point(232, 35)
        Me.OrderNituvRadio.Name = "OrderNituvRadio"
        Me.OrderNituvRadio.Size = New System.Drawing.Size(102, 23)
        Me.OrderNituvRadio.TabIndex = 0
        Me.OrderNituvRadio.TabStop = True
        Me.OrderNituvRadio.Text = "מספר ניתוב"
        Me.OrderNituvRadio.UseVisualStyleBackColor = True
        '
        'orderDet
        '
        Me.orderDet.Location = New System.Drawing.Point(43, 80)
        Me.orderDet.Name = "orderDet"
        Me.orderDet.Size = New System.Drawing.Size(152, 26)
        Me.orderDet.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdFinfOrderHead)
        Me.GroupBox1.Controls.Add(Me.cmdOrderCalendar)
        Me.GroupBox1.Controls.Add(Me.orderHead)
        Me.GroupBox1.Controls.Add(Me.OrderDateRadio)
        Me.GroupBox1.Controls.Add(Me.OrderNumRadio)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(350, 122)
        Me.GroupBox1.TabIndex = 90
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "הזמנות לפי"
        '
        'cmdFinfOrderHead
        '
        Me.cmdFinfOrderHead.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinfOrderHead.Location = New System.Drawing.Point(6, 91)
        Me.cmdFinfOrderHead.Name = "cmdFinfOrderHead"
        Me.cmdFinfOrderHead.Size = New System.Drawing.Size(72, 25)
        Me.cmdFinfOrderHead.TabIndex = 2
        Me.cmdFinfOrderHead.Text = "חפש"
        Me.cmdFinfOrderHead.UseVisualStyleBackColor = False
        '
        'cmdOrderCalendar
        '
        Me.cmdOrderCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOrderCalendar.Enabled = False
        Me.cmdOrderCalendar.Image = CType(resources.GetObject("cmdOrderCalendar.Image"), System.Drawing.Image)
        Me.cmdOrderCalendar.Location = New System.Drawing.Point(6, 48)
        Me.cmdOrderCalendar.Name = "cmdOrderCalendar"
        Me.cmdOrderCalendar.Size = New System.Drawing.Size(30, 25)
        Me.cmdOrderCalendar.TabIndex = 1
        Me.cmdOrderCalendar.UseVisualStyleBackColor = False
        '
        'orderHead
        '
        Me.orderHead.Location = New System.Drawing.Point(43, 48)
        Me.orderHead.Name = "orderHead"
        Me.orderHead.Size = New System.Drawing.Size(150, 26)
        Me.orderHead.TabIndex = 0
        '
        'OrderDateRadio
        '
        Me.OrderDateRadio.AutoSize = True
        Me.OrderDateRadio.Location = New System.Drawing.Point(214, 64)
        Me.OrderDateRadio.Name = "OrderDateRadio"
        Me.OrderDateRadio.Size = New System.Drawing.Size(114, 23)
        Me.OrderDateRadio.TabIndex = 1
        Me.OrderDateRadio.Text = "תאריך הזמנה"
        Me.OrderDateRadio.UseVisualStyleBackColor = True
        '
        'OrderNumRadio
        '
        Me.OrderNumRadio.AutoSize = True
        Me.OrderNumRadio.Checked = True
        Me.OrderNumRadio.Location = New System.Drawing.Point(232, 35)
        Me.OrderNumRadio.Name = "OrderNumRadio"
        Me.OrderNumRadio.Size = New System.Drawing.Size(96, 23)
        Me.OrderNumRadio.TabIndex = 0
        Me.OrderNumRadio.TabStop = True
        Me.OrderNumRadio.Text = "קוד הזמנה"
        Me.OrderNumRadio.UseVisualStyleBackColor = True
        '
        'cmdListOrderH
        '
        Me.cmdListOrderH.BackColor = System.Drawing.SystemColors.Control
        Me.cmdListOrderH.Image = CType(resources.GetObject("cmdListOrderH.Image"), System.Drawing.Image)
        Me.cmdListOrderH.Location = New System.Drawing.Point(48, 16)
        Me.cmdListOrderH.Name = "cmdListOrderH"
        Me.cmdListOrderH.Size = New System.Drawing.Size(30, 25)
        Me.cmdListOrderH.TabIndex = 13
        Me.cmdListOrderH.UseVisualStyleBackColor = False
        '
        'cmdNewOrderH
        '
        Me.cmdNewOrderH.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewOrderH.Image = CType(resources.GetObject("cmdNewOrderH.Image"), System.Drawing.Image)
        Me.cmdNewOrderH.Location = New System.Drawing.Point(12, 16)
        Me.cmdNewOrderH.Name = "cmdNewOrderH"
        Me.cmdNewOrderH.Size = New System.Drawing.Size(30, 25)
        Me.cmdNewOrderH.TabIndex = 12
        Me.cmdNewOrderH.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(169, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "הזמנת קשיחים - עיון"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.cmdlistGetH)
        Me.Panel2.Controls.Add(Me.cmdNewGetH)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(373, 456)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GetSpkRadio)
        Me.GroupBox3.Controls.Add(Me.GetCustRadio)
        Me.GroupBox3.Controls.Add(Me.GorderNum)
        Me.GroupBox3.Controls.Add(Me.GitemNumRadio)
        Me.GroupBox3.Controls.Add(Me.cmdFindGetDet)
        Me.GroupBox3.Controls.Add(Me.GetHardRadio)
        Me.GroupBox3.Controls.Add(Me.GetNituvRadio)
        Me.GroupBox3.Controls.Add(Me.GetDet)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 210)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(350, 220)
        Me.GroupBox3.TabIndex = 93
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "סיכומים לקבלת קשיחים לפי"
        '
        'GetSpkRadio
        '
        Me.GetSpkRadio.AutoSize = True
        Me.GetSpkRadio.Location = New System.Drawing.Point(245, 180)
        Me.GetSpkRadio.Name = "GetSpkRadio"
        Me.GetSpkRadio.Size = New System.Drawing.Size(89, 23)
        Me.GetSpkRadio.TabIndex = 90
        Me.GetSpkRadio.Text = "ספק מכיל"
        Me.GetSpkRadio.UseVisualStyleBackColor = True
        '
        'GetCustRadio
        '
        Me.GetCustRadio.AutoSize = True
        Me.GetCustRadio.Location = New System.Drawing.Point(242, 151)
        Me.GetCustRadio.Name = "GetCustRadio"
        Me.GetCustRadio.Size = New System.Drawing.Size(92, 23)
        Me.GetCustRadio.TabIndex = 89
        Me.GetCustRadio.Text = "לקוח מכיל"
        Me.GetCustRadio.UseVisualStyleBackColor = True
        '
        'GorderNum
        '
        Me.GorderNum.AutoSize = True
        Me.GorderNum.Location = New System.Drawing.Point(238, 122)
        Me.GorderNum.Name = "GorderNum"
        Me.GorderNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GorderNum.Size = New System.Drawing.Size(96, 23)
        Me.GorderNum.TabIndex = 10
        Me.GorderNum.Text = "קוד הזמנה"
        Me.GorderNum.UseVisualStyleBackColor = True
        '
        'GitemNumRadio
        '
        Me.GitemNumRadio.AutoSize = True
        Me.GitemNumRadio.Location = New System.Drawing.Point(235, 93)
        Me.GitemNumRadio.Name = "GitemNumRadio"
        Me.GitemNumRadio.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GitemNumRadio.Size = New System.Drawing.Size(99, 23)
        Me.GitemNumRadio.TabIndex = 7
        Me.GitemNumRadio.Text = "מספר פריט"
        Me.GitemNumRadio.UseVisualStyleBackColor = True
        '
        'cmdFindGetDet
        '
        Me.cmdFindGetDet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFindGetDet.Location = New System.Drawing.Point(6, 179)
        Me.cmdFindGetDet.Name = "cmdFindGetDet"
        Me.cmdFindGetDet.Size = New System.Drawing.Size(72, 25)
        Me.cmdFindGetDet.TabIndex = 6
        Me.cmdFindGetDet.Text = "חפש"
        Me.cmdFindGetDet.UseVisualStyleBackColor = False
        '
        'GetHardRadio
        '
        Me.GetHardRadio.AutoSize = True
        Me.GetHardRadio.Location = New System.Drawing.Point(231, 64)
        Me.GetHardRadio.Name = "GetHardRadio"
        Me.GetHardRadio.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GetHardRadio.Size = New System.Drawing.Size(103, 23)
        Me.GetHardRadio.TabIndex = 1
        Me.GetHardRadio.Text = "מספר קשיח"
        Me.GetHardRadio.UseVisualStyleBackColor = True
        '
        'GetNituvRadio
        '
        Me.GetNituvRadio.AutoSize = True
        Me.GetNituvRadio.Checked = True
        Me.GetNituvRadio.Location = New System.Drawing.Point(232, 35)
        Me.GetNituvRadio.Name = "GetNituvRadio"
        Me.GetNituvRadio.Size = New System.Drawing.Size(102, 23)
        Me.GetNituvRadio.TabIndex = 0
        Me.GetNituvRadio.TabStop = True
        Me.GetNituvRadio.Text = "מספר ניתוב"
        Me.GetNituvRadio.UseVisualStyleBackColor = True
        '
        'GetDet
        '
        Me.GetDet.Location = New System.Drawing.Point(41, 80)
        Me.GetDet.Name = "GetDet"
        Me.GetDet.Size = New System.Drawing.Size(152, 26)
        Me.GetDet.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.cmdFinfGetHead)
        Me.GroupBox4.Controls.Add(Me.cmdGetCalendar)
        Me.GroupBox4.Controls.Add(Me.GetDate)
        Me.GroupBox4.Controls.Add(Me.GetMDateRadio)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 66)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(350, 122)
        Me.GroupBox4.TabIndex = 92
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "תעודות קבלת קשיחים לפי"
        '
        'cmdFinfGetHead
        '
        Me.cmdFinfGetHead.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFinfGetHead.Location = New System.Drawing.Point(6, 91)
        Me.cmdFinfGetHead.Name = "cmdFinfGetHead"
        Me.cmdFinfGetHead.Size = New System.Drawing.Size(72, 25)
        Me.cmdFinfGetHead.TabIndex = 2
        Me.cmdFinfGetHead.Text = "חפש"
        Me.cmdFinfGetHead.UseVisualStyleBackColor = False
        '
        'cmdGetCalendar
        '
        Me.cmdGetCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetCalendar.Image = CType(resources.GetObject("cmdGetCalendar.Image"), System.Drawing.Image)
        Me.cmdGetCalendar.Location = New System.Drawing.Point(6, 48)
        Me.cmdGetCalendar.Name = "cmdGetCalendar"
        Me.cmdGetCalendar.Size = New System.Drawing.Size(30, 25)
        Me.cmdGetCalendar.TabIndex = 1
        Me.cmdGetCalendar.UseVisualStyleBackColor = False
        '
        'GetDate
        '
        Me.GetDate.Enabled = False
        Me.GetDate.Location = New System.Drawing.Point(43, 48)
        Me.GetDate.Name = "GetDate"
        Me.GetDate.Size = New System.Drawing.Size(150, 26)
        Me.GetDate.TabIndex = 0
        '
        'GetMDateRadio
        '
        Me.GetMDateRadio.AutoSize = True
        Me.GetMDateRadio.Checked = True
        Me.GetMDateRadio.Location = New System.Drawing.Point(220, 51)
        Me.GetMDateRadio.Name = "GetMDateRadio"
        Me.GetMDateRadio.Size = New System.Drawing.Size(107, 23)
        Me.GetMDateRadio.TabIndex = 1
        Me.GetMDateRadio.TabStop = True
        Me.GetMDateRadio.Text = "תאריך קבלה"
        Me.GetMDateRadio.UseVisualStyleBackColor = True
        '
        'cmdlistGetH
        '
        Me.cmdlistGetH.BackColor = System.Drawing.SystemColors.Control
        Me.cmdlistGetH.Image = CType(resources.GetObject("cmdlistGetH.Image"), System.Drawing.Image)
        Me.cmdlistGetH.Location = New System.Drawing.Point(164, 16)
        Me.cmdlistGetH.Name = "cmdlistGetH"
        Me.cmdlistGetH.Size = New System.Drawing.Size(30, 25)
        Me.cmdlistGetH.TabIndex = 17
        Me.cmdlistGetH.UseVisualStyleBackColor = False
        '
        'cmdNewGetH
        '
        Me.cmdNewGetH.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewGetH.Image = CType(resources.GetObject("cmdNewGetH.Image"), System.Drawing.Image)
        Me.cmdNewGetH.Location = New System.Drawing.Point(128, 16)
        Me.cmdNewGetH.Name = "cmdNewGetH"
        Me.cmdNewGetH.Size = New System.Drawing.Size(30, 25)
        Me.cmdNewGetH.TabIndex = 16
        Me.cmdNewGetH.UseVisualStyleBackColor = False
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
        Me.cmdClose.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(164, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "קבלת קשיחים - עיון"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSeeH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(752, 456)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmSeeH"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "עיון בתעודות"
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdListOrderH As System.Windows.Forms.Button
    Friend WithEvents cmdNewOrderH As System.Windows.Forms.Button
    Friend WithEvents cmdlistGetH As System.Windows.Forms.Button
    Friend WithEvents cmdNewGetH As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents orderHead As System.Windows.Forms.TextBox
    Friend WithEvents OrderDateRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OrderNumRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFindOrderDet As System.Windows.Forms.Button
    Friend WithEvents orderDet As System.Windows.Forms.TextBox
    Friend WithEvents WorkNumRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OrderNituvRadio As System.Windows.Forms.RadioButton
    Friend WithEvents cmdFinfOrderHead As System.Windows.Forms.Button
    Friend WithEvents cmdOrderCalendar As System.Windows.Forms.Button
    Friend WithEvents HardRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFindGetDet As System.Windows.Forms.Button
    Friend WithEvents GetHardRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetNituvRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetDet As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFinfGetHead As System.Windows.Forms.Button
    Friend WithEvents cmdGetCalendar As System.Windows.Forms.Button
    Friend WithEvents GetDate As System.Windows.Forms.TextBox
    Friend WithEvents GetMDateRadio As System.Windows.Forms.RadioButton
    Friend WithEvents itemNumRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GitemNumRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GorderNum As System.Windows.Forms.RadioButton
    Friend WithEvents custRadio As System.Windows.Forms.RadioButton
    Friend WithEvents spkRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GetSpkRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetCustRadio As System.Windows.Forms.RadioButton
    Friend WithEvents CmdSeeHOpenHead As System.Windows.Forms.Button

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeeM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeeM))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdOpenRec = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.spkRadio = New System.Windows.Forms.RadioButton()
        Me.custRadio = New System.Windows.Forms.RadioButton()
        Me.itemNumRadio = New System.Windows.Forms.RadioButton()
        Me.sug2Radio = New System.Windows.Forms.RadioButton()
        Me.Sug1Radio = New System.Windows.Forms.RadioButton()
        Me.cmdFindOrderDet = New System.Windows.Forms.Button()
        Me.WorkNumRadio = New System.Windows.Forms.RadioButton()
        Me.OrderNituvRadio = New System.Windows.Forms.RadioButton()
        Me.orderDet = New System.Windows.Forms.TextBox()
        Me.sugName1 = New System.Windows.Forms.ComboBox()
        Me.sugName2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdFinfOrderHead = New System.Windows.Forms.Button()
        Me.cmdOrderCalendar = New System.Windows.Forms.Button()
        Me.orderHead = New System.Windows.Forms.TextBox()
        Me.OrderDateRadio = New System.Windows.Forms.RadioButton()
        Me.OrderNumRadio = New System.Windows.Forms.RadioButton()
        Me.cmdListOrderM = New System.Windows.Forms.Button()
        Me.cmdNewOrderM = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GcodeMRadio = New System.Windows.Forms.RadioButton()
        Me.GspkRadio = New System.Windows.Forms.RadioButton()
        Me.GcustRadio = New System.Windows.Forms.RadioButton()
        Me.GorderNum = New System.Windows.Forms.RadioButton()
        Me.GitemNumRadio = New System.Windows.Forms.RadioButton()
        Me.cmdFindGetMDet = New System.Windows.Forms.Button()
        Me.LotRadio = New System.Windows.Forms.RadioButton()
        Me.GetMNituvRadio = New System.Windows.Forms.RadioButton()
        Me.GetMDet = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmdFinfGetHead = New System.Windows.Forms.Button()
        Me.cmdGetMCalendar = New System.Windows.Forms.Button()
        Me.GetMDate = New System.Windows.Forms.TextBox()
        Me.GetMDateRadio = New System.Windows.Forms.RadioButton()
        Me.cmdlistGetM = New System.Windows.Forms.Button()
        Me.cmdNewGetM = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Panel1.Controls.Add(Me.cmdOpenRec)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.cmdListOrderM)
        Me.Panel1.Controls.Add(Me.cmdNewOrderM)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(379, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(373, 451)
        Me.Panel1.TabIndex = 0
        '
        'cmdOpenRec
        '
        Me.cmdOpenRec.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpenRec.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdOpenRec.Location = New System.Drawing.Point(84, 17)
        Me.cmdOpenRec.Name = "cmdOpenRec"
        Me.cmdOpenRec.Size = New System.Drawing.Size(100, 25)
        Me.cmdOpenRec.TabIndex = 93
        Me.cmdOpenRec.Text = "שורות פתוחות"
        Me.cmdOpenRec.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.spkRadio)
        Me.GroupBox2.Controls.Add(Me.custRadio)
        Me.GroupBox2.Controls.Add(Me.itemNumRadio)
        Me.GroupBox2.Controls.Add(Me.sug2Radio)
        Me.GroupBox2.Controls.Add(Me.Sug1Radio)
        Me.GroupBox2.Controls.Add(Me.cmdFindOrderDet)
        Me.GroupBox2.Controls.Add(Me.WorkNumRadio)
        Me.GroupBox2.Controls.Add(Me.OrderNituvRadio)
        Me.GroupBox2.Controls.Add(Me.orderDet)
        Me.GroupBox2.Controls.Add(Me.sugName1)
        Me.GroupBox2.Controls.Add(Me.sugName2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 210)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(350, 221)
        Me.GroupBox2.TabIndex = 92
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "שורות בהזמנה לפי"
        '
        'spkRadio
        '
        Me.spkRadio.AutoSize = True
        Me.spkRadio.Location = New System.Drawing.Point(245, 183)
        Me.spkRadio.Name = "spkRadio"
        Me.spkRadio.Size = New System.Drawing.Size(89, 23)
        Me.spkRadio.TabIndex = 89
        Me.spkRadio.Text = "ספק מכיל"
        Me.spkRadio.UseVisualStyleBackColor = True
        '
        'custRadio
        '
        Me.custRadio.AutoSize = True
        Me.custRadio.Location = New System.Drawing.Point(239, 156)
        Me.custRadio.Name = "custRadio"
        Me.custRadio.Size = New System.Drawing.Size(96, 23)
        Me.custRadio.TabIndex = 88
        Me.custRadio.Text = "לקוח  מכיל"
        Me.custRadio.UseVisualStyleBackColor = True
        '
        'itemNumRadio
        '
        Me.itemNumRadio.AutoSize = True
        Me.itemNumRadio.Location = New System.Drawing.Point(235, 130)
        Me.itemNumRadio.Name = "itemNumRadio"
        Me.itemNumRadio.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.itemNumRadio.Size = New System.Drawing.Size(99, 23)
        Me.itemNumRadio.TabIndex = 87
        Me.itemNumRadio.Text = "מספר פריט"
        Me.itemNumRadio.UseVisualStyleBackColor = True
        '
        'sug2Radio
        '
        Me.sug2Radio.AutoSize = True
        Me.sug2Radio.Location = New System.Drawing.Point(239, 104)
        Me.sug2Radio.Name = "sug2Radio"
        Me.sug2Radio.Size = New System.Drawing.Size(95, 23)
        Me.sug2Radio.TabIndex = 86
        Me.sug2Radio.Text = "תאור חומר"
        Me.sug2Radio.UseVisualStyleBackColor = True
        '
        'Sug1Radio
        '
        Me.Sug1Radio.AutoSize = True
        Me.Sug1Radio.Location = New System.Drawing.Point(250, 78)
        Me.Sug1Radio.Name = "Sug1Radio"
        Me.Sug1Radio.Size = New System.Drawing.Size(84, 23)
        Me.Sug1Radio.TabIndex = 85
        Me.Sug1Radio.Text = "סוג חומר"
        Me.Sug1Radio.UseVisualStyleBackColor = True
        '
        'cmdFindOrderDet
        '
        Me.cmdFindOrderDet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFindOrderDet.Location = New System.Drawing.Point(6, 190)
        Me.cmdFindOrderDet.Name = "cmdFindOrderDet"
        Me.cmdFindOrderDet.Size = New System.Drawing.Size(72, 25)
        Me.cmdFindOrderDet.TabIndex = 6
        Me.cmdFindOrderDet.Text = "חפש"
        Me.cmdFindOrderDet.UseVisualStyleBackColor = False
        '
        'WorkNumRadio
        '
        Me.WorkNumRadio.AutoSize = True
        Me.WorkNumRadio.Location = New System.Drawing.Point(225, 52)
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
        Me.OrderNituvRadio.Location = New System.Drawing.Point(232, 25)
        Me.OrderNituvRadio.Name = "OrderNituvRadio"
        Me.OrderNituvRadio.Size = New System.Drawing.Size(102, 23)
        Me.OrderNituvRadio.TabIndex = 0
        Me.OrderNituvRadio.TabStop = True
        Me.OrderNituvRadio.Text = "מספר ניתוב"
        Me.OrderNituvRadio.UseVisualStyleBackColor = True
        '
        'orderDet
        '
        Me.orderDet.Location = New System.Drawing.Point(43, 89)
        Me.orderDet.Name = "orderDet"
        Me.orderDet.Size = New System.Drawing.Size(154, 26)
        Me.orderDet.TabIndex = 3
        '
        'sugName1
        '
        Me.sugName1.DisplayMember = "sugName1"
        Me.sugName1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.sugName1.FormattingEnabled = True
        Me.sugName1.Location = New System.Drawing.Point(43, 90)
        Me.sugName1.Name = "sugName1"
        Me.sugName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sugName1.Size = New System.Drawing.Size(152, 26)
        Me.sugName1.TabIndex = 4
        Me.sugName1.ValueMember = "sugName1"
        Me.sugName1.Visible = False
        '
        'sugName2
        '
        Me.sugName2.DisplayMember = "sugName2"
        Me.sugName2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.sugName2.FormattingEnabled = True
        Me.sugName2.Location = New System.Drawing.Point(43, 89)
        Me.sugName2.Name = "sugName2"
        Me.sugName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sugName2.Size = New System.Drawing.Size(152, 26)
        Me.sugName2.TabIndex = 5
        Me.sugName2.ValueMember = "sugName2"
        Me.sugName2.Visible = False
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
        'cmdListOrderM
        '
        Me.cmdListOrderM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdListOrderM.Image = CType(resources.GetObject("cmdListOrderM.Image"), System.Drawing.Image)
        Me.cmdListOrderM.Location = New System.Drawing.Point(48, 16)
        Me.cmdListOrderM.Name = "cmdListOrderM"
        Me.cmdListOrderM.Size = New System.Drawing.Size(30, 25)
        Me.cmdListOrderM.TabIndex = 13
        Me.cmdListOrderM.UseVisualStyleBackColor = False
        '
        'cmdNewOrderM
        '
        Me.cmdNewOrderM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewOrderM.Image = CType(resources.GetObject("cmdNewOrderM.Image"), System.Drawing.Image)
        Me.cmdNewOrderM.Location = New System.Drawing.Point(12, 16)
        Me.cmdNewOrderM.Name = "cmdNewOrderM"
        Me.cmdNewOrderM.Size = New System.Drawing.Size(30, 25)
        Me.cmdNewOrderM.TabIndex = 12
        Me.cmdNewOrderM.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(169, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(197, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "הזמנת חומר - עיון"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.cmdlistGetM)
        Me.Panel2.Controls.Add(Me.cmdNewGetM)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(373, 451)
        Me.Panel2.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GcodeMRadio)
        Me.GroupBox3.Controls.Add(Me.GspkRadio)
        Me.GroupBox3.Controls.Add(Me.GcustRadio)
        Me.GroupBox3.Controls.Add(Me.GorderNum)
        Me.GroupBox3.Controls.Add(Me.GitemNumRadio)
        Me.GroupBox3.Controls.Add(Me.cmdFindGetMDet)
        Me.GroupBox3.Controls.Add(Me.LotRadio)
        Me.GroupBox3.Controls.Add(Me.GetMNituvRadio)
        Me.GroupBox3.Controls.Add(Me.GetMDet)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 210)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(350, 221)
        Me.GroupBox3.TabIndex = 93
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "סיכומים לקבלת חומר לפי"
        '
        'GcodeMRadio
        '
        Me.GcodeMRadio.AutoSize = True
        Me.GcodeMRadio.Location = New System.Drawing.Point(247, 183)
        Me.GcodeMRadio.Name = "GcodeMRadio"
        Me.GcodeMRadio.Size = New System.Drawing.Size(85, 23)
        Me.GcodeMRadio.TabIndex = 92
        Me.GcodeMRadio.Text = "קוד חומר"
        Me.GcodeMRadio.UseVisualStyleBackColor = True
        '
        'GspkRadio
        '
        Me.GspkRadio.AutoSize = True
        Me.GspkRadio.Location = New System.Drawing.Point(243, 156)
        Me.GspkRadio.Name = "GspkRadio"
        Me.GspkRadio.Size = New System.Drawing.Size(89, 23)
        Me.GspkRadio.TabIndex = 91
        Me.GspkRadio.Text = "ספק מכיל"
        Me.GspkRadio.UseVisualStyleBackColor = True
        '
        'GcustRadio
        '
        Me.GcustRadio.AutoSize = True
        Me.GcustRadio.Location = New System.Drawing.Point(236, 130)
        Me.GcustRadio.Name = "GcustRadio"
        Me.GcustRadio.Size = New System.Drawing.Size(96, 23)
        Me.GcustRadio.TabIndex = 90
        Me.GcustRadio.Text = "לקוח  מכיל"
        Me.GcustRadio.UseVisualStyleBackColor = True
        '
        'GorderNum
        '
        Me.GorderNum.AutoSize = True
        Me.GorderNum.Location = New System.Drawing.Point(236, 104)
        Me.GorderNum.Name = "GorderNum"
        Me.GorderNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GorderNum.Size = New System.Drawing.Size(96, 23)
        Me.GorderNum.TabIndex = 9
        Me.GorderNum.Text = "קוד הזמנה"
        Me.GorderNum.UseVisualStyleBackColor = True
        '
        'GitemNumRadio
        '
        Me.GitemNumRadio.AutoSize = True
        Me.GitemNumRadio.Location = New System.Drawing.Point(233, 78)
        Me.GitemNumRadio.Name = "GitemNumRadio"
        Me.GitemNumRadio.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GitemNumRadio.Size = New System.Drawing.Size(99, 23)
        Me.GitemNumRadio.TabIndex = 8
        Me.GitemNumRadio.Text = "מספר פריט"
        Me.GitemNumRadio.UseVisualStyleBackColor = True
        '
        'cmdFindGetMDet
        '
        Me.cmdFindGetMDet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFindGetMDet.Location = New System.Drawing.Point(6, 190)
        Me.cmdFindGetMDet.Name = "cmdFindGetMDet"
        Me.cmdFindGetMDet.Size = New System.Drawing.Size(72, 25)
        Me.cmdFindGetMDet.TabIndex = 6
        Me.cmdFindGetMDet.Text = "חפש"
        Me.cmdFindGetMDet.UseVisualStyleBackColor = False
        '
        'LotRadio
        '
        Me.LotRadio.AutoSize = True
        Me.LotRadio.Location = New System.Drawing.Point(260, 52)
        Me.LotRadio.Name = "LotRadio"
        Me.LotRadio.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LotRadio.Size = New System.Drawing.Size(72, 23)
        Me.LotRadio.TabIndex = 1
        Me.LotRadio.Text = "# LOT"
        Me.LotRadio.UseVisualStyleBackColor = True
        '
        'GetMNituvRadio
        '
        Me.GetMNituvRadio.AutoSize = True
        Me.GetMNituvRadio.Checked = True
        Me.GetMNituvRadio.Location = New System.Drawing.Point(230, 25)
        Me.GetMNituvRadio.Name = "GetMNituvRadio"
        Me.GetMNituvRadio.Size = New System.Drawing.Size(102, 23)
        Me.GetMNituvRadio.TabIndex = 0
        Me.GetMNituvRadio.TabStop = True
        Me.GetMNituvRadio.Text = "מספר ניתוב"
        Me.GetMNituvRadio.UseVisualStyleBackColor = True
        '
        'GetMDet
        '
        Me.GetMDet.Location = New System.Drawing.Point(43, 90)
        Me.GetMDet.Name = "GetMDet"
        Me.GetMDet.Size = New System.Drawing.Size(152, 26)
        Me.GetMDet.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmdFinfGetHead)
        Me.GroupBox4.Controls.Add(Me.cmdGetMCalendar)
        Me.GroupBox4.Controls.Add(Me.GetMDate)
        Me.GroupBox4.Controls.Add(Me.GetMDateRadio)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 66)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(350, 122)
        Me.GroupBox4.TabIndex = 92
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "תעודות קבלת חומר לפי"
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
        'cmdGetMCalendar
        '
        Me.cmdGetMCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetMCalendar.Image = CType(resources.GetObject("cmdGetMCalendar.Image"), System.Drawing.Image)
        Me.cmdGetMCalendar.Location = New System.Drawing.Point(6, 48)
        Me.cmdGetMCalendar.Name = "cmdGetMCalendar"
        Me.cmdGetMCalendar.Size = New System.Drawing.Size(30, 25)
        Me.cmdGetMCalendar.TabIndex = 1
        Me.cmdGetMCalendar.UseVisualStyleBackColor = False
        '
        'GetMDate
        '
        Me.GetMDate.Enabled = False
        Me.GetMDate.Location = New System.Drawing.Point(43, 48)
        Me.GetMDate.Name = "GetMDate"
        Me.GetMDate.Size = New System.Drawing.Size(150, 26)
        Me.GetMDate.TabIndex = 0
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
        'cmdlistGetM
        '
        Me.cmdlistGetM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdlistGetM.Image = CType(resources.GetObject("cmdlistGetM.Image"), System.Drawing.Image)
        Me.cmdlistGetM.Location = New System.Drawing.Point(164, 16)
        Me.cmdlistGetM.Name = "cmdlistGetM"
        Me.cmdlistGetM.Size = New System.Drawing.Size(30, 25)
        Me.cmdlistGetM.TabIndex = 17
        Me.cmdlistGetM.UseVisualStyleBackColor = False
        '
        'cmdNewGetM
        '
        Me.cmdNewGetM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewGetM.Image = CType(resources.GetObject("cmdNewGetM.Image"), System.Drawing.Image)
        Me.cmdNewGetM.Location = New System.Drawing.Point(128, 16)
        Me.cmdNewGetM.Name = "cmdNewGetM"
        Me.cmdNewGetM.Size = New System.Drawing.Size(30, 25)
        Me.cmdNewGetM.TabIndex = 16
        Me.cmdNewGetM.UseVisualStyleBackColor = False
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
        Me.Label1.Location = New System.Drawing.Point(164, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "קבלת חומר - עיון"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSeeM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(752, 451)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmSeeM"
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
    Friend WithEvents cmdListOrderM As System.Windows.Forms.Button
    Friend WithEvents cmdNewOrderM As System.Windows.Forms.Button
    Friend WithEvents cmdlistGetM As System.Windows.Forms.Button
    Friend WithEvents cmdNewGetM As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents orderHead As System.Windows.Forms.TextBox
    Friend WithEvents OrderDateRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OrderNumRadio As System.Windows.Forms.RadioButton
    Friend WithEvents cmdFinfOrderHead As System.Windows.Forms.Button
    Friend WithEvents cmdOrderCalendar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFindGetMDet As System.Windows.Forms.Button
    Friend WithEvents LotRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetMNituvRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetMDet As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFinfGetHead As System.Windows.Forms.Button
    Friend WithEvents cmdGetMCalendar As System.Windows.Forms.Button
    Friend WithEvents GetMDate As System.Windows.Forms.TextBox
    Friend WithEvents GetMDateRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents sug2Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Sug1Radio As System.Windows.Forms.RadioButton
    Friend WithEvents cmdFindOrderDet As System.Windows.Forms.Button
    Friend WithEvents WorkNumRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OrderNituvRadio As System.Windows.Forms.RadioButton
    Friend WithEvents orderDet As System.Windows.Forms.TextBox
    Friend WithEvents sugName1 As System.Windows.Forms.ComboBox
    Friend WithEvents sugName2 As System.Windows.Forms.ComboBox
    Friend WithEvents itemNumRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GitemNumRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GorderNum As System.Windows.Forms.RadioButton
    Friend WithEvents custRadio As System.Windows.Forms.RadioButton
    Friend WithEvents spkRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GspkRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GcustRadio As System.Windows.Forms.RadioButton
    Friend WithEvents cmdOpenRec As System.Windows.Forms.Button
    Friend WithEvents GcodeMRadio As System.Windows.Forms.RadioButton

End Class

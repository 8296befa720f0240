<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderH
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderH))
        Me.PanelAll = New System.Windows.Forms.Panel()
        Me.cmdXLS = New System.Windows.Forms.Button()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.OrderList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CustOrder = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.spk = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.line = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pricecol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelOrderDet = New System.Windows.Forms.Panel()
        Me.NituvNum = New System.Windows.Forms.TextBox()
        Me.price = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdCont2 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtSpkIxviro = New System.Windows.Forms.TextBox()
        Me.RadioSpkCust = New System.Windows.Forms.RadioButton()
        Me.RadioSpkIxviro = New System.Windows.Forms.RadioButton()
        Me.DetNote = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.hardNum = New System.Windows.Forms.TextBox()
        Me.WorkNum = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdhardNumOk = New System.Windows.Forms.Button()
        Me.cmdCont3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Qty = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdCalendar = New System.Windows.Forms.Button()
        Me.orderDate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.orderNum = New System.Windows.Forms.TextBox()
        Me.lbloNum = New System.Windows.Forms.Label()
        Me.cmdNote = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelAll.SuspendLayout()
        Me.PanelOrderDet.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelAll
        '
        Me.PanelAll.Controls.Add(Me.Label1)
        Me.PanelAll.Controls.Add(Me.cmdXLS)
        Me.PanelAll.Controls.Add(Me.cmdOk)
        Me.PanelAll.Controls.Add(Me.cmdCancel)
        Me.PanelAll.Controls.Add(Me.OrderList)
        Me.PanelAll.Controls.Add(Me.Panel1)
        Me.PanelAll.Controls.Add(Me.PanelOrderDet)
        Me.PanelAll.Controls.Add(Me.cmdCalendar)
        Me.PanelAll.Controls.Add(Me.orderDate)
        Me.PanelAll.Controls.Add(Me.Label3)
        Me.PanelAll.Controls.Add(Me.orderNum)
        Me.PanelAll.Controls.Add(Me.lbloNum)
        Me.PanelAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAll.Location = New System.Drawing.Point(0, 0)
        Me.PanelAll.Name = "PanelAll"
        Me.PanelAll.Size = New System.Drawing.Size(1050, 559)
        Me.PanelAll.TabIndex = 4
        '
        'cmdXLS
        '
        Me.cmdXLS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdXLS.Image = CType(resources.GetObject("cmdXLS.Image"), System.Drawing.Image)
        Me.cmdXLS.Location = New System.Drawing.Point(783, 515)
        Me.cmdXLS.Name = "cmdXLS"
        Me.cmdXLS.Size = New System.Drawing.Size(30, 31)
        Me.cmdXLS.TabIndex = 20
        Me.cmdXLS.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        'OrderList
        '
        Me.OrderList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader8, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader2, Me.ColumnHeader9, Me.ColumnHeader10, Me.CustOrder, Me.spk, Me.line, Me.pricecol})
        Me.OrderList.FullRowSelect = True
        Me.OrderList.Location = New System.Drawing.Point(13, 325)
        Me.OrderList.MultiSelect = False
        Me.OrderList.Name = "OrderList"
        Me.OrderList.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OrderList.RightToLeftLayout = True
        Me.OrderList.Size = New System.Drawing.Size(900, 185)
        Me.OrderList.TabIndex = 16
        Me.OrderList.UseCompatibleStateImageBehavior = False
        Me.OrderList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "מספר קשיח"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "מספר עבודה"
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "מספר ניתוב"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "כמות נדרשת"
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "כמות כוללת לקשיח"
        Me.ColumnHeader8.Width = 180
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "מספור שורות"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ניתוב פריט אב"
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "מספר פריט"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "לקוח"
        Me.ColumnHeader9.Width = 150
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "הערות"
        Me.ColumnHeader10.Width = 200
        '
        'CustOrder
        '
        Me.CustOrder.Text = "הזמנת לקוח"
        '
        'spk
        '
        Me.spk.Text = "ספק"
        '
        'line
        '
        Me.line.Text = "שורה"
        Me.line.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pricecol
        '
        Me.pricecol.Text = "מחיר"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(13, 311)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 5)
        Me.Panel1.TabIndex = 15
        '
        'PanelOrderDet
        '
        Me.PanelOrderDet.Controls.Add(Me.NituvNum)
        Me.PanelOrderDet.Controls.Add(Me.price)
        Me.PanelOrderDet.Controls.Add(Me.Label8)
        Me.PanelOrderDet.Controls.Add(Me.cmdCont2)
        Me.PanelOrderDet.Controls.Add(Me.Panel3)
        Me.PanelOrderDet.Controls.Add(Me.DetNote)
        Me.PanelOrderDet.Controls.Add(Me.Label2)
        Me.PanelOrderDet.Controls.Add(Me.hardNum)
        Me.PanelOrderDet.Controls.Add(Me.WorkNum)
        Me.PanelOrderDet.Controls.Add(Me.Label7)
        Me.PanelOrderDet.Controls.Add(Me.Label4)
        Me.PanelOrderDet.Controls.Add(Me.Panel2)
        Me.PanelOrderDet.Controls.Add(Me.cmdhardNumOk)
        Me.PanelOrderDet.Controls.Add(Me.cmdCont3)
        Me.PanelOrderDet.Controls.Add(Me.Label5)
        Me.PanelOrderDet.Controls.Add(Me.Qty)
        Me.PanelOrderDet.Controls.Add(Me.Label6)
        Me.PanelOrderDet.Location = New System.Drawing.Point(13, 66)
        Me.PanelOrderDet.Name = "PanelOrderDet"
        Me.PanelOrderDet.Size = New System.Drawing.Size(901, 234)
        Me.PanelOrderDet.TabIndex = 7
        Me.PanelOrderDet.Visible = False
        '
        'NituvNum
        '
        Me.NituvNum.Location = New System.Drawing.Point(684, 32)
        Me.NituvNum.MaxLength = 10
        Me.NituvNum.Name = "NituvNum"
        Me.NituvNum.Size = New System.Drawing.Size(203, 26)
        Me.NituvNum.TabIndex = 0
        '
        'price
        '
        Me.price.Enabled = False
        Me.price.Location = New System.Drawing.Point(271, 99)
        Me.price.MaxLength = 10
        Me.price.Name = "price"
        Me.price.Size = New System.Drawing.Size(149, 26)
        Me.price.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(426, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 23)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "מחיר"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCont2
        '
        Me.cmdCont2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCont2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdCont2.Location = New System.Drawing.Point(538, 179)
        Me.cmdCont2.Name = "cmdCont2"
        Me.cmdCont2.Size = New System.Drawing.Size(64, 37)
        Me.cmdCont2.TabIndex = 6
        Me.cmdCont2.Text = "המשך"
        Me.cmdCont2.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtSpkIxviro)
        Me.Panel3.Controls.Add(Me.RadioSpkCust)
        Me.Panel3.Controls.Add(Me.RadioSpkIxviro)
        Me.Panel3.Location = New System.Drawing.Point(598, 179)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(300, 37)
        Me.Panel3.TabIndex = 25
        '
        'txtSpkIxviro
        '
        Me.txtSpkIxviro.Enabled = False
        Me.txtSpkIxviro.Location = New System.Drawing.Point(10, 8)
        Me.txtSpkIxviro.MaxLength = 20
        Me.txtSpkIxviro.Name = "txtSpkIxviro"
        Me.txtSpkIxviro.Size = New System.Drawing.Size(165, 26)
        Me.txtSpkIxviro.TabIndex = 5
        '
        'RadioSpkCust
        '
        Me.RadioSpkCust.AutoSize = True
        Me.RadioSpkCust.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RadioSpkCust.Location = New System.Drawing.Point(240, 10)
        Me.RadioSpkCust.Name = "RadioSpkCust"
        Me.RadioSpkCust.Size = New System.Drawing.Size(53, 21)
        Me.RadioSpkCust.TabIndex = 3
        Me.RadioSpkCust.TabStop = True
        Me.RadioSpkCust.Text = "לקוח"
        Me.RadioSpkCust.UseVisualStyleBackColor = True
        '
        'RadioSpkIxviro
        '
        Me.RadioSpkIxviro.AutoSize = True
        Me.RadioSpkIxviro.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.RadioSpkIxviro.Location = New System.Drawing.Point(181, 10)
        Me.RadioSpkIxviro.Name = "RadioSpkIxviro"
        Me.RadioSpkIxviro.Size = New System.Drawing.Size(54, 21)
        Me.RadioSpkIxviro.TabIndex = 4
        Me.RadioSpkIxviro.TabStop = True
        Me.RadioSpkIxviro.Text = "IXVIRO"
        Me.RadioSpkIxviro.UseVisualStyleBackColor = True
        '
        'DetNote
        '
        Me.DetNote.Location = New System.Drawing.Point(566, 140)
        Me.DetNote.MaxLength = 50
        Me.DetNote.Name = "DetNote"
        Me.DetNote.Size = New System.Drawing.Size(322, 26)
        Me.DetNote.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(779, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "הערות"
        '
        'hardNum
        '
        Me.hardNum.Enabled = False
        Me.hardNum.Location = New System.Drawing.Point(108, 24)
        Me.hardNum.MaxLength = 30
        Me.hardNum.Name = "hardNum"
        Me.hardNum.Size = New System.Drawing.Size(312, 26)
        Me.hardNum.TabIndex = 7
        '
        'WorkNum
        '
        Me.WorkNum.Location = New System.Drawing.Point(684, 85)
        Me.WorkNum.MaxLength = 10
        Me.WorkNum.Name = "WorkNum"
        Me.WorkNum.Size = New System.Drawing.Size(204, 26)
        Me.WorkNum.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(780, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 23)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "מספר עבודה"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(426, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 23)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "מספר קשיח"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(528, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(4, 210)
        Me.Panel2.TabIndex = 19
        '
        'cmdhardNumOk
        '
        Me.cmdhardNumOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdhardNumOk.Enabled = False
        Me.cmdhardNumOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdhardNumOk.Image = CType(resources.GetObject("cmdhardNumOk.Image"), System.Drawing.Image)
        Me.cmdhardNumOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdhardNumOk.Location = New System.Drawing.Point(159, 93)
        Me.cmdhardNumOk.Name = "cmdhardNumOk"
        Me.cmdhardNumOk.Size = New System.Drawing.Size(106, 35)
        Me.cmdhardNumOk.TabIndex = 10
        Me.cmdhardNumOk.Text = "אישור"
        Me.cmdhardNumOk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdhardNumOk.UseVisualStyleBackColor = False
        '
        'cmdCont3
        '
        Me.cmdCont3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCont3.Enabled = False
        Me.cmdCont3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdCont3.Image = CType(resources.GetObject("cmdCont3.Image"), System.Drawing.Image)
        Me.cmdCont3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCont3.Location = New System.Drawing.Point(5, 188)
        Me.cmdCont3.Name = "cmdCont3"
        Me.cmdCont3.Size = New System.Drawing.Size(114, 35)
        Me.cmdCont3.TabIndex = 11
        Me.cmdCont3.Text = "החלף ניתוב"
        Me.cmdCont3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCont3.UseVisualStyleBackColor = False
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
        'Qty
        '
        Me.Qty.Enabled = False
        Me.Qty.Location = New System.Drawing.Point(269, 63)
        Me.Qty.MaxLength = 10
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(151, 26)
        Me.Qty.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(426, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 23)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "כמות נדרשת"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'orderDate
        '
        Me.orderDate.Enabled = False
        Me.orderDate.Location = New System.Drawing.Point(646, 32)
        Me.orderDate.Name = "orderDate"
        Me.orderDate.Size = New System.Drawing.Size(140, 26)
        Me.orderDate.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(792, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "תאריך הזמנה"
        '
        'orderNum
        '
        Me.orderNum.Enabled = False
        Me.orderNum.Location = New System.Drawing.Point(355, 32)
        Me.orderNum.Name = "orderNum"
        Me.orderNum.Size = New System.Drawing.Size(150, 26)
        Me.orderNum.TabIndex = 0
        Me.orderNum.Visible = False
        '
        'lbloNum
        '
        Me.lbloNum.Location = New System.Drawing.Point(498, 35)
        Me.lbloNum.Name = "lbloNum"
        Me.lbloNum.Size = New System.Drawing.Size(91, 23)
        Me.lbloNum.TabIndex = 0
        Me.lbloNum.Text = "קוד הזמנה"
        Me.lbloNum.Visible = False
        '
        'cmdNote
        '
        Me.cmdNote.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNote.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdNote.Location = New System.Drawing.Point(64, 20)
        Me.cmdNote.Name = "cmdNote"
        Me.cmdNote.Size = New System.Drawing.Size(115, 28)
        Me.cmdNote.TabIndex = 20
        Me.cmdNote.Text = "הערות תעודה"
        Me.cmdNote.UseVisualStyleBackColor = False
        Me.cmdNote.Visible = False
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(783, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 26)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "הזמנת קשיחים"
        '
        'frmOrderH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1050, 561)
        Me.Controls.Add(Me.cmdNote)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PanelAll)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmOrderH"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "הזמנת קשיחים"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelAll.ResumeLayout(False)
        Me.PanelAll.PerformLayout()
        Me.PanelOrderDet.ResumeLayout(False)
        Me.PanelOrderDet.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelAll As System.Windows.Forms.Panel
    Friend WithEvents lbloNum As System.Windows.Forms.Label
    Friend WithEvents cmdCalendar As System.Windows.Forms.Button
    Friend WithEvents orderDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents orderNum As System.Windows.Forms.TextBox
    Friend WithEvents PanelOrderDet As System.Windows.Forms.Panel
    Friend WithEvents WorkNum As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents OrderList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents hardNum As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdhardNumOk As System.Windows.Forms.Button
    Friend WithEvents cmdCont3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NituvNum As System.Windows.Forms.TextBox
    Friend WithEvents cmdCont2 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdNote As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DetNote As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CustOrder As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtSpkIxviro As System.Windows.Forms.TextBox
    Friend WithEvents RadioSpkCust As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSpkIxviro As System.Windows.Forms.RadioButton
    Friend WithEvents spk As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdXLS As System.Windows.Forms.Button
    Friend WithEvents line As System.Windows.Forms.ColumnHeader
    Friend WithEvents price As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pricecol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

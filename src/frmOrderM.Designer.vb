<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderM))
        Me.PanelAll = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.OrderList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CustOrder = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.spk = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.line = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelOrderDet = New System.Windows.Forms.Panel()
        Me.NituvNum = New System.Windows.Forms.TextBox()
        Me.cmdCont2 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtSpkIxviro = New System.Windows.Forms.TextBox()
        Me.RadioSpkCust = New System.Windows.Forms.RadioButton()
        Me.RadioSpkIxviro = New System.Windows.Forms.RadioButton()
        Me.DetNote = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.WorkNum = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sugName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.sugName1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.sugName2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.sugDet = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Qty = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdMOk = New System.Windows.Forms.Button()
        Me.cmdCont3 = New System.Windows.Forms.Button()
        Me.cmdCalendar = New System.Windows.Forms.Button()
        Me.orderDate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.orderNum = New System.Windows.Forms.TextBox()
        Me.lbloNum = New System.Windows.Forms.Label()
        Me.cmdNote = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelAll.SuspendLayout()
        Me.PanelOrderDet.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelAll
        '
        Me.PanelAll.Controls.Add(Me.Label1)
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(783, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 26)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "הזמנת חומר"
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
        Me.OrderList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader7, Me.ColumnHeader2, Me.ColumnHeader9, Me.ColumnHeader10, Me.CustOrder, Me.spk, Me.line})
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
        Me.ColumnHeader1.Text = "חומר"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "מספר עבודה"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "מספר ניתוב"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "כמות נדרשת"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "קוד חומר"
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "סוג חומר"
        Me.ColumnHeader11.Width = 120
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "תאור חומר"
        Me.ColumnHeader12.Width = 150
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "מידות חומר"
        Me.ColumnHeader13.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "אבא"
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "מספר פריט"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "לקוח"
        Me.ColumnHeader9.Width = 120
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
        Me.PanelOrderDet.Controls.Add(Me.cmdCont2)
        Me.PanelOrderDet.Controls.Add(Me.Panel3)
        Me.PanelOrderDet.Controls.Add(Me.DetNote)
        Me.PanelOrderDet.Controls.Add(Me.Label2)
        Me.PanelOrderDet.Controls.Add(Me.WorkNum)
        Me.PanelOrderDet.Controls.Add(Me.Label7)
        Me.PanelOrderDet.Controls.Add(Me.Label5)
        Me.PanelOrderDet.Controls.Add(Me.Panel2)
        Me.PanelOrderDet.Controls.Add(Me.sugName)
        Me.PanelOrderDet.Controls.Add(Me.Label4)
        Me.PanelOrderDet.Controls.Add(Me.sugName1)
        Me.PanelOrderDet.Controls.Add(Me.Label9)
        Me.PanelOrderDet.Controls.Add(Me.sugName2)
        Me.PanelOrderDet.Controls.Add(Me.Label10)
        Me.PanelOrderDet.Controls.Add(Me.sugDet)
        Me.PanelOrderDet.Controls.Add(Me.Label11)
        Me.PanelOrderDet.Controls.Add(Me.Qty)
        Me.PanelOrderDet.Controls.Add(Me.Label6)
        Me.PanelOrderDet.Controls.Add(Me.cmdMOk)
        Me.PanelOrderDet.Controls.Add(Me.cmdCont3)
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
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(804, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 23)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "מספר ניתוב"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(528, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(4, 210)
        Me.Panel2.TabIndex = 19
        '
        'sugName
        '
        Me.sugName.Enabled = False
        Me.sugName.Location = New System.Drawing.Point(108, 10)
        Me.sugName.MaxLength = 30
        Me.sugName.Name = "sugName"
        Me.sugName.Size = New System.Drawing.Size(312, 26)
        Me.sugName.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(426, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 23)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "חומר"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sugName1
        '
        Me.sugName1.Enabled = False
        Me.sugName1.Location = New System.Drawing.Point(108, 44)
        Me.sugName1.MaxLength = 30
        Me.sugName1.Name = "sugName1"
        Me.sugName1.Size = New System.Drawing.Size(312, 26)
        Me.sugName1.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(426, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 23)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "סוג חומר"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sugName2
        '
        Me.sugName2.Enabled = False
        Me.sugName2.Location = New System.Drawing.Point(108, 78)
        Me.sugName2.MaxLength = 50
        Me.sugName2.Name = "sugName2"
        Me.sugName2.Size = New System.Drawing.Size(312, 26)
        Me.sugName2.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(426, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 23)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "תאור חומר"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sugDet
        '
        Me.sugDet.Enabled = False
        Me.sugDet.Location = New System.Drawing.Point(108, 112)
        Me.sugDet.MaxLength = 50
        Me.sugDet.Name = "sugDet"
        Me.sugDet.Size = New System.Drawing.Size(312, 26)
        Me.sugDet.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(426, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 23)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "מידות חומר"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qty
        '
        Me.Qty.Enabled = False
        Me.Qty.Location = New System.Drawing.Point(269, 146)
        Me.Qty.MaxLength = 10
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(151, 26)
        Me.Qty.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(426, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 23)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "כמות נדרשת"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdMOk
        '
        Me.cmdMOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMOk.Enabled = False
        Me.cmdMOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdMOk.Image = CType(resources.GetObject("cmdMOk.Image"), System.Drawing.Image)
        Me.cmdMOk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdMOk.Location = New System.Drawing.Point(157, 141)
        Me.cmdMOk.Name = "cmdMOk"
        Me.cmdMOk.Size = New System.Drawing.Size(106, 35)
        Me.cmdMOk.TabIndex = 12
        Me.cmdMOk.Text = "אישור"
        Me.cmdMOk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdMOk.UseVisualStyleBackColor = False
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
        Me.cmdCont3.TabIndex = 13
        Me.cmdCont3.Text = "החלף ניתוב"
        Me.cmdCont3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCont3.UseVisualStyleBackColor = False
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
        'frmOrderM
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
        Me.Name = "frmOrderM"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "הזמנת חומר"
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbloNum As System.Windows.Forms.Label
    Friend WithEvents cmdCalendar As System.Windows.Forms.Button
    Friend WithEvents orderDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents orderNum As System.Windows.Forms.TextBox
    Friend WithEvents PanelOrderDet As System.Windows.Forms.Panel
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents OrderList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CustOrder As System.Windows.Forms.ColumnHeader
    Friend WithEvents spk As System.Windows.Forms.ColumnHeader
    Friend WithEvents line As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents NituvNum As System.Windows.Forms.TextBox
    Friend WithEvents WorkNum As System.Windows.Forms.TextBox
    Friend WithEvents DetNote As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdCont2 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtSpkIxviro As System.Windows.Forms.TextBox
    Friend WithEvents RadioSpkCust As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSpkIxviro As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents sugName As System.Windows.Forms.TextBox
    Friend WithEvents sugName1 As System.Windows.Forms.TextBox
    Friend WithEvents sugName2 As System.Windows.Forms.TextBox
    Friend WithEvents sugDet As System.Windows.Forms.TextBox
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdMOk As System.Windows.Forms.Button
    Friend WithEvents cmdCont3 As System.Windows.Forms.Button
    Friend WithEvents cmdNote As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetQByNituv
    Inherits System.Windows.Forms.Form

    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents NituvNum As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents qNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rec_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents workNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cust As System.Windows.Forms.DataGridViewTextBoxColumn

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim DateStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.NituvNum = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.qNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rec_date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.workNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cust = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(600, 39)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "בחר שאלה"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.NituvNum)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 40)
        Me.Panel2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(12, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 26)
        Me.Label2.Text = "ניתוב:"
        '
        'NituvNum
        '
        Me.NituvNum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.NituvNum.Location = New System.Drawing.Point(88, 6)
        Me.NituvNum.Name = "NituvNum"
        Me.NituvNum.ReadOnly = True
        Me.NituvNum.Size = New System.Drawing.Size(200, 26)
        Me.NituvNum.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 50)
        Me.Panel1.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(12, 8)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 34)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "ביטול"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.qNum, Me.rec_date, Me.itemNum, Me.workNum, Me.cust})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.TabIndex = 0
        '
        'qNum
        '
        Me.qNum.DataPropertyName = "qNum"
        Me.qNum.HeaderText = "מספר שאלה"
        Me.qNum.Name = "qNum"
        '
        'rec_date
        '
        Me.rec_date.DataPropertyName = "rec_date"
        DateStyle.Format = "dd/MM/yyyy"
        Me.rec_date.DefaultCellStyle = DateStyle
        Me.rec_date.HeaderText = "תאריך שאלה"
        Me.rec_date.Name = "rec_date"
        Me.rec_date.Width = 100
        '
        'itemNum
        '
        Me.itemNum.DataPropertyName = "itemNum"
        Me.itemNum.HeaderText = "מספר פריט"
        Me.itemNum.Name = "itemNum"
        Me.itemNum.Width = 130
        '
        'workNum
        '
        Me.workNum.DataPropertyName = "workNum"
        Me.workNum.HeaderText = "מ.עבודה"
        Me.workNum.Name = "workNum"
        Me.workNum.Width = 90
        '
        'cust
        '
        Me.cust.DataPropertyName = "cust"
        Me.cust.HeaderText = "לקוח"
        Me.cust.Name = "cust"
        '
        'frmGetQByNituv
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGetQByNituv"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "בחר שאלה לפי ניתוב"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class

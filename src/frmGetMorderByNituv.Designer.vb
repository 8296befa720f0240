<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmGetMorderByNituv
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents NituvNum As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
	Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
	Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
	Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents cmdByCust As System.Windows.Forms.Button
	Friend WithEvents CmdByOrderNum As System.Windows.Forms.Button
	Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
	Friend WithEvents orderDate As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents countM As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents sugName As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents sugname1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents sugname2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents sugDet As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents nituvNumCol As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents UnionRec As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents qty As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents RECID As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents CustOrder As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGetMorderByNituv))
		Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.NituvNum = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
		Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
		Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
		Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
		Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
		Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me.Label3 = New System.Windows.Forms.Label
		Me.CmdByOrderNum = New System.Windows.Forms.Button
		Me.DataGridView1 = New System.Windows.Forms.DataGridView
		Me.orderDate = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.countM = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.sugName = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.sugname1 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.sugname2 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.sugDet = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.nituvNumCol = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.UnionRec = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.qty = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.RECID = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.CustOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.cmdByCust = New System.Windows.Forms.Button
		Me.Panel1.SuspendLayout()
		CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BindingNavigator1.SuspendLayout()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Navy
		Me.Label1.Location = New System.Drawing.Point(0, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label1.Size = New System.Drawing.Size(949, 10)
		Me.Label1.TabIndex = 0
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Navy
		Me.Label2.Location = New System.Drawing.Point(0, 49)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label2.Size = New System.Drawing.Size(949, 28)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "ניתוב:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'NituvNum
		'
		Me.NituvNum.BackColor = System.Drawing.Color.Transparent
		Me.NituvNum.Cursor = System.Windows.Forms.Cursors.Default
		Me.NituvNum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.NituvNum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.NituvNum.Location = New System.Drawing.Point(452, 30)
		Me.NituvNum.Name = "NituvNum"
		Me.NituvNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.NituvNum.Size = New System.Drawing.Size(416, 26)
		Me.NituvNum.TabIndex = 5
		Me.NituvNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.cmdCancel)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel1.Location = New System.Drawing.Point(0, 443)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(949, 57)
		Me.Panel1.TabIndex = 20
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(12, 11)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdCancel.Size = New System.Drawing.Size(75, 34)
		Me.cmdCancel.TabIndex = 4
		Me.cmdCancel.Text = "ביטול"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'BindingNavigator1
		'
		Me.BindingNavigator1.AddNewItem = Nothing
		Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
		Me.BindingNavigator1.CountItemFormat = "מתוך {0}"
		Me.BindingNavigator1.DeleteItem = Nothing
		Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2})
		Me.BindingNavigator1.Location = New System.Drawing.Point(0, 418)
		Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
		Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
		Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
		Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
		Me.BindingNavigator1.Name = "BindingNavigator1"
		Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
		Me.BindingNavigator1.Size = New System.Drawing.Size(949, 25)
		Me.BindingNavigator1.TabIndex = 22
		Me.BindingNavigator1.Text = "BindingNavigator1"
		'
		'BindingNavigatorCountItem
		'
		Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
		Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(55, 22)
		Me.BindingNavigatorCountItem.Text = "מתוך {0}"
		Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
		'
		'BindingNavigatorMoveFirstItem
		'
		Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
		Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveFirstItem.Text = "Move first"
		'
		'BindingNavigatorMovePreviousItem
		'
		Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
		Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
		'
		'BindingNavigatorSeparator
		'
		Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
		Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
		'
		'BindingNavigatorPositionItem
		'
		Me.BindingNavigatorPositionItem.AccessibleName = "Position"
		Me.BindingNavigatorPositionItem.AutoSize = False
		Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
		Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(34, 21)
		Me.BindingNavigatorPositionItem.Text = "0"
		Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
		'
		'BindingNavigatorSeparator1
		'
		Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
		Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'BindingNavigatorMoveNextItem
		'
		Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
		Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveNextItem.Text = "Move next"
		'
		'BindingNavigatorMoveLastItem
		'
		Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
		Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
		Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
		Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
		Me.BindingNavigatorMoveLastItem.Text = "Move last"
		'
		'BindingNavigatorSeparator2
		'
		Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
		Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Navy
		Me.Label3.Location = New System.Drawing.Point(0, 10)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label3.Size = New System.Drawing.Size(949, 39)
		Me.Label3.TabIndex = 23
		Me.Label3.Text = "בחר שורה מהזמנת חומר"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CmdByOrderNum
		'
		Me.CmdByOrderNum.BackColor = System.Drawing.SystemColors.Control
		Me.CmdByOrderNum.Location = New System.Drawing.Point(6, 10)
		Me.CmdByOrderNum.Name = "CmdByOrderNum"
		Me.CmdByOrderNum.Size = New System.Drawing.Size(87, 39)
		Me.CmdByOrderNum.TabIndex = 25
		Me.CmdByOrderNum.Text = "לפי הזמנה"
		Me.CmdByOrderNum.UseVisualStyleBackColor = False
		Me.CmdByOrderNum.Visible = False
		'
		'DataGridView1
		'
		Me.DataGridView1.AllowDrop = True
		Me.DataGridView1.AllowUserToAddRows = False
		Me.DataGridView1.AllowUserToDeleteRows = False
		Me.DataGridView1.AllowUserToOrderColumns = True
		Me.DataGridView1.AllowUserToResizeRows = False
		Me.DataGridView1.ColumnHeadersHeight = 28
		Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.orderDate, Me.countM, Me.sugName, Me.sugname1, Me.sugname2, Me.sugDet, Me.nituvNumCol, Me.UnionRec, Me.qty, Me.RECID, Me.CustOrder})
		Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.DataGridView1.Location = New System.Drawing.Point(0, 79)
		Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
		Me.DataGridView1.Name = "DataGridView1"
		Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DataGridView1.RowHeadersWidth = 25
		Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.DataGridView1.Size = New System.Drawing.Size(949, 339)
		Me.DataGridView1.TabIndex = 27
		'
		'orderDate
		'
		Me.orderDate.DataPropertyName = "orderDate"
		DataGridViewCellStyle19.Format = "dd/MM/yyyy"
		Me.orderDate.DefaultCellStyle = DataGridViewCellStyle19
		Me.orderDate.Frozen = True
		Me.orderDate.HeaderText = "תאריך הזמנה"
		Me.orderDate.Name = "orderDate"
		Me.orderDate.Width = 85
		'
		'countM
		'
		Me.countM.DataPropertyName = "Mcode"
		Me.countM.Frozen = True
		Me.countM.HeaderText = "קוד חומר"
		Me.countM.Name = "countM"
		Me.countM.Width = 70
		'
		'sugName
		'
		Me.sugName.DataPropertyName = "sugName"
		Me.sugName.HeaderText = "חומר"
		Me.sugName.Name = "sugName"
		Me.sugName.Width = 75
		'
		'sugname1
		'
		Me.sugname1.DataPropertyName = "sugname1"
		Me.sugname1.HeaderText = "סוג חומר"
		Me.sugname1.Name = "sugname1"
		Me.sugname1.Width = 180
		'
		'sugname2
		'
		Me.sugname2.DataPropertyName = "sugname2"
		Me.sugname2.HeaderText = "תאור חומר"
		Me.sugname2.Name = "sugname2"
		Me.sugname2.Width = 135
		'
		'sugDet
		'
		Me.sugDet.DataPropertyName = "sugDet"
		DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.sugDet.DefaultCellStyle = DataGridViewCellStyle20
		Me.sugDet.HeaderText = "מידות חומר"
		Me.sugDet.Name = "sugDet"
		Me.sugDet.Width = 190
		'
		'nituvNumCol
		'
		Me.nituvNumCol.DataPropertyName = "nituvNum"
		Me.nituvNumCol.HeaderText = "מ.ניתוב"
		Me.nituvNumCol.Name = "nituvNumCol"
		Me.nituvNumCol.Width = 70
		'
		'UnionRec
		'
		Me.UnionRec.DataPropertyName = "UnionRec"
		Me.UnionRec.HeaderText = "כינוס"
		Me.UnionRec.Name = "UnionRec"
		Me.UnionRec.Width = 50
		'
		'qty
		'
		Me.qty.DataPropertyName = "qty"
		Me.qty.HeaderText = "כמות"
		Me.qty.Name = "qty"
		Me.qty.Width = 55
		'
		'RECID
		'
		Me.RECID.DataPropertyName = "RECID"
		Me.RECID.HeaderText = "RECID"
		Me.RECID.Name = "RECID"
		Me.RECID.Visible = False
		Me.RECID.Width = 5
		'
		'CustOrder
		'
		Me.CustOrder.DataPropertyName = "CustOrder"
		Me.CustOrder.HeaderText = "הזמנת לקוח"
		Me.CustOrder.Name = "CustOrder"
		'
		'cmdByCust
		'
		Me.cmdByCust.BackColor = System.Drawing.SystemColors.Control
		Me.cmdByCust.Location = New System.Drawing.Point(99, 10)
		Me.cmdByCust.Name = "cmdByCust"
		Me.cmdByCust.Size = New System.Drawing.Size(87, 39)
		Me.cmdByCust.TabIndex = 26
		Me.cmdByCust.Text = "לפי לקוח"
		Me.cmdByCust.UseVisualStyleBackColor = False
		Me.cmdByCust.Visible = False
		'
		'frmGetMorderByNituv
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(949, 500)
		Me.ControlBox = False
		Me.Controls.Add(Me.NituvNum)
		Me.Controls.Add(Me.DataGridView1)
		Me.Controls.Add(Me.CmdByOrderNum)
		Me.Controls.Add(Me.cmdByCust)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.BindingNavigator1)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmGetMorderByNituv"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "בחר שורה מהזמנת חומר"
		Me.Panel1.ResumeLayout(False)
		CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BindingNavigator1.ResumeLayout(False)
		Me.BindingNavigator1.PerformLayout()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeeMopenLines
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeeMopenLines))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdXLS = New System.Windows.Forms.Button
        Me.CmdByOrderNum = New System.Windows.Forms.Button
        Me.cmdByCust = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.CloseRec = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.orderNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.orderDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.countM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sugName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sugname1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sugname2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sugDet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.workNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.itemnum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nituvNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.av = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UnionRec = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cust = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CustOrder = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.spk = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.line = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DetNote = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(55, 22)
        Me.BindingNavigatorCountItem.Text = "מתוך {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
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
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.CountItemFormat = "מתוך {0}"
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 456)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(1028, 25)
        Me.BindingNavigator1.TabIndex = 12
        Me.BindingNavigator1.Text = "BindingNavigator1"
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
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(1028, 54)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "שורות פתוחות - הזמנת חומר"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.Location = New System.Drawing.Point(13, 9)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(44, 39)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = vbCrLf
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdXLS
        '
        Me.cmdXLS.BackColor = System.Drawing.SystemColors.Control
        Me.cmdXLS.Image = CType(resources.GetObject("cmdXLS.Image"), System.Drawing.Image)
        Me.cmdXLS.Location = New System.Drawing.Point(64, 9)
        Me.cmdXLS.Name = "cmdXLS"
        Me.cmdXLS.Size = New System.Drawing.Size(44, 39)
        Me.cmdXLS.TabIndex = 18
        Me.cmdXLS.UseVisualStyleBackColor = False
        '
        'CmdByOrderNum
        '
        Me.CmdByOrderNum.BackColor = System.Drawing.SystemColors.Control
        Me.CmdByOrderNum.Location = New System.Drawing.Point(114, 9)
        Me.CmdByOrderNum.Name = "CmdByOrderNum"
        Me.CmdByOrderNum.Size = New System.Drawing.Size(87, 39)
        Me.CmdByOrderNum.TabIndex = 23
        Me.CmdByOrderNum.Text = "לפי הזמנה"
        Me.CmdByOrderNum.UseVisualStyleBackColor = False
        '
        'cmdByCust
        '
        Me.cmdByCust.BackColor = System.Drawing.SystemColors.Control
        Me.cmdByCust.Location = New System.Drawing.Point(207, 9)
        Me.cmdByCust.Name = "cmdByCust"
        Me.cmdByCust.Size = New System.Drawing.Size(87, 39)
        Me.cmdByCust.TabIndex = 24
        Me.cmdByCust.Text = "לפי לקוח"
        Me.cmdByCust.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeight = 28
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CloseRec, Me.orderNum, Me.orderDate, Me.countM, Me.sugName, Me.sugname1, Me.sugname2, Me.sugDet, Me.workNum, Me.itemnum, Me.nituvNum, Me.av, Me.UnionRec, Me.qty, Me.cust, Me.CustOrder, Me.spk, Me.line, Me.DetNote})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 54)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1028, 402)
        Me.DataGridView1.TabIndex = 25
        '
        'CloseRec
        '
        Me.CloseRec.DataPropertyName = "CloseRec"
        Me.CloseRec.HeaderText = "סגור"
        Me.CloseRec.Name = "CloseRec"
        Me.CloseRec.ReadOnly = True
        Me.CloseRec.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CloseRec.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CloseRec.Width = 60
        '
        'orderNum
        '
        Me.orderNum.DataPropertyName = "orderNum"
        Me.orderNum.HeaderText = "קוד הזמנה"
        Me.orderNum.Name = "orderNum"
        '
        'orderDate
        '
        Me.orderDate.DataPropertyName = "orderDate"
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.orderDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.orderDate.HeaderText = "תאריך הזמנה"
        Me.orderDate.Name = "orderDate"
        Me.orderDate.Width = 110
        '
        'countM
        '
        Me.countM.DataPropertyName = "Mcode"
        Me.countM.HeaderText = "קוד חומר"
        Me.countM.Name = "countM"
        Me.countM.Width = 80
        '
        'sugName
        '
        Me.sugName.DataPropertyName = "sugName"
        Me.sugName.HeaderText = "חומר"
        Me.sugName.Name = "sugName"
        Me.sugName.Width = 80
        '
        'sugname1
        '
        Me.sugname1.DataPropertyName = "sugname1"
        Me.sugname1.HeaderText = "סוג חומר"
        Me.sugname1.Name = "sugname1"
        Me.sugname1.Width = 75
        '
        'sugname2
        '
        Me.sugname2.DataPropertyName = "sugname2"
        Me.sugname2.HeaderText = "תאור חומר"
        Me.sugname2.Name = "sugname2"
        '
        'sugDet
        '
        Me.sugDet.DataPropertyName = "sugDet"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.sugDet.DefaultCellStyle = DataGridViewCellStyle2
        Me.sugDet.HeaderText = "מידות חומר"
        Me.sugDet.Name = "sugDet"
        Me.sugDet.Width = 120
        '
        'workNum
        '
        Me.workNum.DataPropertyName = "workNum"
        Me.workNum.HeaderText = "מ.עבודה"
        Me.workNum.Name = "workNum"
        Me.workNum.Width = 90
        '
        'itemnum
        '
        Me.itemnum.DataPropertyName = "itemnum"
        Me.itemnum.HeaderText = "מספר פריט"
        Me.itemnum.Name = "itemnum"
        Me.itemnum.Width = 150
        '
        'nituvNum
        '
        Me.nituvNum.DataPropertyName = "nituvNum"
        Me.nituvNum.HeaderText = "מספר ניתוב"
        Me.nituvNum.Name = "nituvNum"
        Me.nituvNum.Width = 90
        '
        'av
        '
        Me.av.DataPropertyName = "av"
        Me.av.HeaderText = "אבא"
        Me.av.Name = "av"
        Me.av.Width = 150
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
        '
        'cust
        '
        Me.cust.DataPropertyName = "cust"
        Me.cust.HeaderText = "לקוח"
        Me.cust.Name = "cust"
        Me.cust.Width = 120
        '
        'CustOrder
        '
        Me.CustOrder.DataPropertyName = "CustOrder"
        Me.CustOrder.HeaderText = "הזמנת לקוח"
        Me.CustOrder.Name = "CustOrder"
        '
        'spk
        '
        Me.spk.DataPropertyName = "spk"
        Me.spk.HeaderText = "ספק"
        Me.spk.Name = "spk"
        '
        'line
        '
        Me.line.DataPropertyName = "line"
        Me.line.HeaderText = "שורה"
        Me.line.Name = "line"
        Me.line.Width = 80
        '
        'DetNote
        '
        Me.DetNote.DataPropertyName = "DetNote"
        Me.DetNote.HeaderText = "הערות"
        Me.DetNote.Name = "DetNote"
        Me.DetNote.Width = 320
        '
        'frmSeeMopenLines
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 481)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cmdByCust)
        Me.Controls.Add(Me.CmdByOrderNum)
        Me.Controls.Add(Me.cmdXLS)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSeeMopenLines"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "שורות פתוחות - הזמנת חומר"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdXLS As System.Windows.Forms.Button
    Friend WithEvents CmdByOrderNum As System.Windows.Forms.Button
    Friend WithEvents cmdByCust As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CloseRec As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents orderNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents orderDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents countM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sugName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sugname1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sugname2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sugDet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents workNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents itemnum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nituvNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents av As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnionRec As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cust As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustOrder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents spk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents line As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DetNote As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

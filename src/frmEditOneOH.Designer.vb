<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditOneOH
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditOneOH))
        Me.lblHead = New System.Windows.Forms.Label
        Me.commOpen = New System.Windows.Forms.OpenFileDialog
        Me.Label6 = New System.Windows.Forms.Label
        Me.NituvNum = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.itemNum = New System.Windows.Forms.Label
        Me.orderDate = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.orderNum = New System.Windows.Forms.Label
        Me.WorkNum = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Qty = New System.Windows.Forms.TextBox
        Me.HardNum = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmqOk = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblHead
        '
        Me.lblHead.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHead.Location = New System.Drawing.Point(98, 9)
        Me.lblHead.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Size = New System.Drawing.Size(339, 26)
        Me.lblHead.TabIndex = 0
        Me.lblHead.Text = "עדכון שורה בהזמנת קשיחים"
        Me.lblHead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(342, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 23)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "קשיח"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NituvNum
        '
        Me.NituvNum.BackColor = System.Drawing.Color.Beige
        Me.NituvNum.Location = New System.Drawing.Point(98, 144)
        Me.NituvNum.Name = "NituvNum"
        Me.NituvNum.Size = New System.Drawing.Size(233, 23)
        Me.NituvNum.TabIndex = 43
        Me.NituvNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(337, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 23)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "הזמנה"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(349, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 23)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "מספר ניתוב"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'itemNum
        '
        Me.itemNum.BackColor = System.Drawing.Color.Beige
        Me.itemNum.Location = New System.Drawing.Point(98, 178)
        Me.itemNum.Name = "itemNum"
        Me.itemNum.Size = New System.Drawing.Size(233, 23)
        Me.itemNum.TabIndex = 45
        Me.itemNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'orderDate
        '
        Me.orderDate.BackColor = System.Drawing.Color.Beige
        Me.orderDate.Location = New System.Drawing.Point(98, 74)
        Me.orderDate.Name = "orderDate"
        Me.orderDate.Size = New System.Drawing.Size(233, 23)
        Me.orderDate.TabIndex = 50
        Me.orderDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(349, 177)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 26)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "מספר פריט"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(336, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "תאריך הזמנה"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(329, 245)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 23)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "כמות"
        '
        'orderNum
        '
        Me.orderNum.BackColor = System.Drawing.Color.Beige
        Me.orderNum.Location = New System.Drawing.Point(98, 42)
        Me.orderNum.Name = "orderNum"
        Me.orderNum.Size = New System.Drawing.Size(233, 23)
        Me.orderNum.TabIndex = 52
        Me.orderNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'WorkNum
        '
        Me.WorkNum.BackColor = System.Drawing.Color.Beige
        Me.WorkNum.Location = New System.Drawing.Point(98, 211)
        Me.WorkNum.Name = "WorkNum"
        Me.WorkNum.Size = New System.Drawing.Size(233, 23)
        Me.WorkNum.TabIndex = 57
        Me.WorkNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(342, 210)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 26)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "מספר עבודה"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Qty
        '
        Me.Qty.Location = New System.Drawing.Point(98, 245)
        Me.Qty.MaxLength = 8
        Me.Qty.Name = "Qty"
        Me.Qty.Size = New System.Drawing.Size(234, 26)
        Me.Qty.TabIndex = 58
        '
        'HardNum
        '
        Me.HardNum.Location = New System.Drawing.Point(98, 108)
        Me.HardNum.MaxLength = 30
        Me.HardNum.Name = "HardNum"
        Me.HardNum.Size = New System.Drawing.Size(234, 26)
        Me.HardNum.TabIndex = 59
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancel.Location = New System.Drawing.Point(98, 294)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(95, 31)
        Me.cmdCancel.TabIndex = 61
        Me.cmdCancel.Text = "   ביטול "
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmqOk
        '
        Me.cmqOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmqOk.DialogResult = System.Windows.Forms.DialogResult.None
        Me.cmqOk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmqOk.Image = CType(resources.GetObject("cmqOk.Image"), System.Drawing.Image)
        Me.cmqOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmqOk.Location = New System.Drawing.Point(338, 294)
        Me.cmqOk.Name = "cmqOk"
        Me.cmqOk.Size = New System.Drawing.Size(95, 31)
        Me.cmqOk.TabIndex = 60
        Me.cmqOk.Text = "שמירה  "
        Me.cmqOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmqOk.UseVisualStyleBackColor = False
        '
        'frmEditOneOH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Khaki
        Me.ClientSize = New System.Drawing.Size(525, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmqOk)
        Me.Controls.Add(Me.HardNum)
        Me.Controls.Add(Me.Qty)
        Me.Controls.Add(Me.WorkNum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.orderNum)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.NituvNum)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.itemNum)
        Me.Controls.Add(Me.orderDate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblHead)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditOneOH"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "עדכון שורה בהזמנה"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHead As System.Windows.Forms.Label
    Public WithEvents commOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NituvNum As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents itemNum As System.Windows.Forms.Label
    Friend WithEvents orderDate As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents orderNum As System.Windows.Forms.Label
    Friend WithEvents WorkNum As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Qty As System.Windows.Forms.TextBox
    Friend WithEvents HardNum As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmqOk As System.Windows.Forms.Button

End Class

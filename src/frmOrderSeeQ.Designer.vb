<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrderSeeQ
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrderSeeQ))
        Me.cmdcancel = New System.Windows.Forms.Button()
        Me.cmdSeeOrder = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.worknum = New System.Windows.Forms.Label()
        Me.nituvnum = New System.Windows.Forms.Label()
        Me.ordernum = New System.Windows.Forms.Label()
        Me.cmdSeeOrdersWork = New System.Windows.Forms.Button()
        Me.cmdGetNituv = New System.Windows.Forms.Button()
        Me.cmdGetWork = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmdcancel
        '
        Me.cmdcancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdcancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdcancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdcancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdcancel.Location = New System.Drawing.Point(13, 298)
        Me.cmdcancel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdcancel.Size = New System.Drawing.Size(97, 44)
        Me.cmdcancel.TabIndex = 4
        Me.cmdcancel.Text = "ביטול"
        Me.cmdcancel.UseVisualStyleBackColor = False
        '
        'cmdSeeOrder
        '
        Me.cmdSeeOrder.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSeeOrder.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSeeOrder.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdSeeOrder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSeeOrder.Location = New System.Drawing.Point(266, 240)
        Me.cmdSeeOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSeeOrder.Name = "cmdSeeOrder"
        Me.cmdSeeOrder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSeeOrder.Size = New System.Drawing.Size(119, 51)
        Me.cmdSeeOrder.TabIndex = 5
        Me.cmdSeeOrder.Text = "הצג הזמנה"
        Me.cmdSeeOrder.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(389, 26)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "הצגת נתונים"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(389, 26)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "בחר פעולה"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(299, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 26)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "להזמנה מספר"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(299, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 26)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "לניתוב"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(299, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 26)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "למספר עבודה"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'worknum
        '
        Me.worknum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.worknum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.worknum.Location = New System.Drawing.Point(45, 136)
        Me.worknum.Name = "worknum"
        Me.worknum.Size = New System.Drawing.Size(249, 26)
        Me.worknum.TabIndex = 13
        Me.worknum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nituvnum
        '
        Me.nituvnum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.nituvnum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nituvnum.Location = New System.Drawing.Point(45, 112)
        Me.nituvnum.Name = "nituvnum"
        Me.nituvnum.Size = New System.Drawing.Size(249, 26)
        Me.nituvnum.TabIndex = 12
        Me.nituvnum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ordernum
        '
        Me.ordernum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ordernum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ordernum.Location = New System.Drawing.Point(45, 86)
        Me.ordernum.Name = "ordernum"
        Me.ordernum.Size = New System.Drawing.Size(248, 26)
        Me.ordernum.TabIndex = 11
        Me.ordernum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSeeOrdersWork
        '
        Me.cmdSeeOrdersWork.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSeeOrdersWork.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSeeOrdersWork.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdSeeOrdersWork.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSeeOrdersWork.Location = New System.Drawing.Point(123, 240)
        Me.cmdSeeOrdersWork.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSeeOrdersWork.Name = "cmdSeeOrdersWork"
        Me.cmdSeeOrdersWork.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSeeOrdersWork.Size = New System.Drawing.Size(119, 51)
        Me.cmdSeeOrdersWork.TabIndex = 14
        Me.cmdSeeOrdersWork.Text = "הצג הזמנות לפי מספר עבודה"
        Me.cmdSeeOrdersWork.UseVisualStyleBackColor = False
        '
        'cmdGetNituv
        '
        Me.cmdGetNituv.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetNituv.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetNituv.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdGetNituv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetNituv.Location = New System.Drawing.Point(266, 181)
        Me.cmdGetNituv.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdGetNituv.Name = "cmdGetNituv"
        Me.cmdGetNituv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetNituv.Size = New System.Drawing.Size(119, 51)
        Me.cmdGetNituv.TabIndex = 15
        Me.cmdGetNituv.Text = "הצג קבלת פריטים לניתוב"
        Me.cmdGetNituv.UseVisualStyleBackColor = False
        '
        'cmdGetWork
        '
        Me.cmdGetWork.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetWork.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetWork.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdGetWork.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetWork.Location = New System.Drawing.Point(123, 181)
        Me.cmdGetWork.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdGetWork.Name = "cmdGetWork"
        Me.cmdGetWork.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetWork.Size = New System.Drawing.Size(119, 51)
        Me.cmdGetWork.TabIndex = 16
        Me.cmdGetWork.Text = "הצג קבלת פריטים לעבודה"
        Me.cmdGetWork.UseVisualStyleBackColor = False
        '
        'frmOrderSeeQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(414, 355)
        Me.Controls.Add(Me.cmdGetWork)
        Me.Controls.Add(Me.cmdGetNituv)
        Me.Controls.Add(Me.cmdSeeOrdersWork)
        Me.Controls.Add(Me.worknum)
        Me.Controls.Add(Me.nituvnum)
        Me.Controls.Add(Me.ordernum)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdSeeOrder)
        Me.Controls.Add(Me.cmdcancel)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrderSeeQ"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "הצגת נתונים"
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents cmdcancel As System.Windows.Forms.Button
	Public WithEvents cmdSeeOrder As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents worknum As System.Windows.Forms.Label
	Friend WithEvents nituvnum As System.Windows.Forms.Label
	Friend WithEvents ordernum As System.Windows.Forms.Label
    Public WithEvents cmdSeeOrdersWork As System.Windows.Forms.Button
    Public WithEvents cmdGetNituv As System.Windows.Forms.Button
    Public WithEvents cmdGetWork As System.Windows.Forms.Button
#End Region
End Class

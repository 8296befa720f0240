<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDocLine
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
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CmdCancel As System.Windows.Forms.Button
	Public WithEvents CmdDel As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents CmdEdit As System.Windows.Forms.Button
	Public WithEvents cmdNotes As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDocLine))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.CmdCancel = New System.Windows.Forms.Button()
		Me.CmdDel = New System.Windows.Forms.Button()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.CmdEdit = New System.Windows.Forms.Button()
		Me.cmdNotes = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'CmdCancel
		'
		Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCancel.Location = New System.Drawing.Point(107, 251)
		Me.CmdCancel.Name = "CmdCancel"
		Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdCancel.Size = New System.Drawing.Size(85, 53)
		Me.CmdCancel.TabIndex = 7
		Me.CmdCancel.Text = "ביטול"
		Me.CmdCancel.UseVisualStyleBackColor = False
		'
		'CmdDel
		'
		Me.CmdDel.BackColor = System.Drawing.SystemColors.Control
		Me.CmdDel.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdDel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.CmdDel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdDel.Location = New System.Drawing.Point(200, 124)
		Me.CmdDel.Name = "CmdDel"
		Me.CmdDel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdDel.Size = New System.Drawing.Size(85, 53)
		Me.CmdDel.TabIndex = 6
		Me.CmdDel.Text = "מחיקת שורה"
		Me.CmdDel.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(230, 242, 255)
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(16, 36)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label1.Size = New System.Drawing.Size(269, 58)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "בחר פעולה על שורה בתעודה"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CmdEdit
		'
		Me.CmdEdit.BackColor = System.Drawing.SystemColors.Control
		Me.CmdEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdEdit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.CmdEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdEdit.Location = New System.Drawing.Point(16, 124)
		Me.CmdEdit.Name = "CmdEdit"
		Me.CmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdEdit.Size = New System.Drawing.Size(85, 53)
		Me.CmdEdit.TabIndex = 8
		Me.CmdEdit.Text = "עדכון כמות"
		Me.CmdEdit.UseVisualStyleBackColor = False
		'
		'cmdNotes
		'
		Me.cmdNotes.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNotes.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNotes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdNotes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNotes.Location = New System.Drawing.Point(107, 124)
		Me.cmdNotes.Name = "cmdNotes"
		Me.cmdNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNotes.Size = New System.Drawing.Size(85, 53)
		Me.cmdNotes.TabIndex = 10
		Me.cmdNotes.Text = "עדכון הערות"
		Me.cmdNotes.UseVisualStyleBackColor = False
		'
		'FrmDocLine
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(230, 242, 255)
		Me.ClientSize = New System.Drawing.Size(313, 338)
		Me.Controls.Add(Me.cmdNotes)
		Me.Controls.Add(Me.CmdEdit)
		Me.Controls.Add(Me.CmdCancel)
		Me.Controls.Add(Me.CmdDel)
		Me.Controls.Add(Me.Label1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmDocLine"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "יעף"
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class

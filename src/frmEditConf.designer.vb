<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditConf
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
	Public commOpen As System.Windows.Forms.OpenFileDialog
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditConf))
		Me.commOpen = New System.Windows.Forms.OpenFileDialog
		Me.cmdOk = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.txtdocpath = New System.Windows.Forms.TextBox
		Me.cmddocpath = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.txtXlsPath = New System.Windows.Forms.TextBox
		Me.cmdXls = New System.Windows.Forms.Button
		Me.Label4 = New System.Windows.Forms.Label
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.txtPwd = New System.Windows.Forms.TextBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.txtUid = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtdbSqlName = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtServerName = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdOk
		'
		Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOk.Location = New System.Drawing.Point(400, 382)
		Me.cmdOk.Name = "cmdOk"
		Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdOk.Size = New System.Drawing.Size(89, 34)
		Me.cmdOk.TabIndex = 1
		Me.cmdOk.Text = "אישור"
		Me.cmdOk.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(16, 382)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdCancel.Size = New System.Drawing.Size(89, 34)
		Me.cmdCancel.TabIndex = 0
		Me.cmdCancel.Text = "ביטול"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label1.Location = New System.Drawing.Point(16, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label1.Size = New System.Drawing.Size(473, 33)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "עדכון קובץ תצורה"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.Wheat
		Me.GroupBox1.Controls.Add(Me.txtdocpath)
		Me.GroupBox1.Controls.Add(Me.cmddocpath)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox1.Location = New System.Drawing.Point(16, 194)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox1.Size = New System.Drawing.Size(473, 76)
		Me.GroupBox1.TabIndex = 10
		Me.GroupBox1.TabStop = False
		'
		'txtdocpath
		'
		Me.txtdocpath.AcceptsReturn = True
		Me.txtdocpath.BackColor = System.Drawing.SystemColors.Window
		Me.txtdocpath.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdocpath.Enabled = False
		Me.txtdocpath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtdocpath.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdocpath.Location = New System.Drawing.Point(64, 40)
		Me.txtdocpath.MaxLength = 0
		Me.txtdocpath.Name = "txtdocpath"
		Me.txtdocpath.ReadOnly = True
		Me.txtdocpath.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtdocpath.Size = New System.Drawing.Size(393, 22)
		Me.txtdocpath.TabIndex = 6
		'
		'cmddocpath
		'
		Me.cmddocpath.BackColor = System.Drawing.SystemColors.Control
		Me.cmddocpath.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmddocpath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmddocpath.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmddocpath.Location = New System.Drawing.Point(9, 40)
		Me.cmddocpath.Name = "cmddocpath"
		Me.cmddocpath.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmddocpath.Size = New System.Drawing.Size(49, 28)
		Me.cmddocpath.TabIndex = 5
		Me.cmddocpath.Text = "עיון"
		Me.cmddocpath.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmddocpath.UseVisualStyleBackColor = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(261, 17)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label5.Size = New System.Drawing.Size(196, 20)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "מחיצת מסמכים QA/MRB"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox2
		'
		Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.GroupBox2.Controls.Add(Me.txtXlsPath)
		Me.GroupBox2.Controls.Add(Me.cmdXls)
		Me.GroupBox2.Controls.Add(Me.Label4)
		Me.GroupBox2.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox2.Location = New System.Drawing.Point(16, 285)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox2.Size = New System.Drawing.Size(473, 76)
		Me.GroupBox2.TabIndex = 11
		Me.GroupBox2.TabStop = False
		'
		'txtXlsPath
		'
		Me.txtXlsPath.AcceptsReturn = True
		Me.txtXlsPath.BackColor = System.Drawing.SystemColors.Window
		Me.txtXlsPath.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtXlsPath.Enabled = False
		Me.txtXlsPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtXlsPath.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtXlsPath.Location = New System.Drawing.Point(64, 40)
		Me.txtXlsPath.MaxLength = 0
		Me.txtXlsPath.Name = "txtXlsPath"
		Me.txtXlsPath.ReadOnly = True
		Me.txtXlsPath.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtXlsPath.Size = New System.Drawing.Size(393, 22)
		Me.txtXlsPath.TabIndex = 6
		'
		'cmdXls
		'
		Me.cmdXls.BackColor = System.Drawing.SystemColors.Control
		Me.cmdXls.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdXls.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.cmdXls.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdXls.Location = New System.Drawing.Point(9, 40)
		Me.cmdXls.Name = "cmdXls"
		Me.cmdXls.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.cmdXls.Size = New System.Drawing.Size(49, 28)
		Me.cmdXls.TabIndex = 5
		Me.cmdXls.Text = "עיון"
		Me.cmdXls.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmdXls.UseVisualStyleBackColor = False
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(261, 17)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label4.Size = New System.Drawing.Size(196, 20)
		Me.Label4.TabIndex = 8
		Me.Label4.Text = "מחיצת קבצי אקסל"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox3
		'
		Me.GroupBox3.BackColor = System.Drawing.Color.SandyBrown
		Me.GroupBox3.Controls.Add(Me.txtPwd)
		Me.GroupBox3.Controls.Add(Me.Label10)
		Me.GroupBox3.Controls.Add(Me.txtUid)
		Me.GroupBox3.Controls.Add(Me.Label2)
		Me.GroupBox3.Controls.Add(Me.txtdbSqlName)
		Me.GroupBox3.Controls.Add(Me.Label3)
		Me.GroupBox3.Controls.Add(Me.txtServerName)
		Me.GroupBox3.Controls.Add(Me.Label6)
		Me.GroupBox3.Font = New System.Drawing.Font("Arial", 2.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox3.Location = New System.Drawing.Point(16, 60)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.GroupBox3.Size = New System.Drawing.Size(473, 128)
		Me.GroupBox3.TabIndex = 29
		Me.GroupBox3.TabStop = False
		'
		'txtPwd
		'
		Me.txtPwd.AcceptsReturn = True
		Me.txtPwd.BackColor = System.Drawing.SystemColors.Window
		Me.txtPwd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPwd.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtPwd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPwd.Location = New System.Drawing.Point(70, 91)
		Me.txtPwd.MaxLength = 20
		Me.txtPwd.Name = "txtPwd"
		Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txtPwd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPwd.Size = New System.Drawing.Size(162, 22)
		Me.txtPwd.TabIndex = 13
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(51, 69)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label10.Size = New System.Drawing.Size(185, 20)
		Me.Label10.TabIndex = 14
		Me.Label10.Text = "סיסמת מסד"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtUid
		'
		Me.txtUid.AcceptsReturn = True
		Me.txtUid.BackColor = System.Drawing.SystemColors.Window
		Me.txtUid.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUid.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtUid.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUid.Location = New System.Drawing.Point(250, 91)
		Me.txtUid.MaxLength = 50
		Me.txtUid.Name = "txtUid"
		Me.txtUid.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUid.Size = New System.Drawing.Size(207, 22)
		Me.txtUid.TabIndex = 11
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(272, 69)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label2.Size = New System.Drawing.Size(185, 20)
		Me.Label2.TabIndex = 12
		Me.Label2.Text = "משתמש מסד"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtdbSqlName
		'
		Me.txtdbSqlName.AcceptsReturn = True
		Me.txtdbSqlName.BackColor = System.Drawing.SystemColors.Window
		Me.txtdbSqlName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtdbSqlName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtdbSqlName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtdbSqlName.Location = New System.Drawing.Point(70, 35)
		Me.txtdbSqlName.MaxLength = 100
		Me.txtdbSqlName.Name = "txtdbSqlName"
		Me.txtdbSqlName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtdbSqlName.Size = New System.Drawing.Size(162, 22)
		Me.txtdbSqlName.TabIndex = 9
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(51, 13)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label3.Size = New System.Drawing.Size(185, 20)
		Me.Label3.TabIndex = 10
		Me.Label3.Text = "DB NAME"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtServerName
		'
		Me.txtServerName.AcceptsReturn = True
		Me.txtServerName.BackColor = System.Drawing.SystemColors.Window
		Me.txtServerName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtServerName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.txtServerName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtServerName.Location = New System.Drawing.Point(246, 35)
		Me.txtServerName.MaxLength = 250
		Me.txtServerName.Name = "txtServerName"
		Me.txtServerName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtServerName.Size = New System.Drawing.Size(211, 22)
		Me.txtServerName.TabIndex = 6
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(246, 13)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.Label6.Size = New System.Drawing.Size(211, 20)
		Me.Label6.TabIndex = 8
		Me.Label6.Text = "שרת SQL"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmEditConf
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(512, 435)
		Me.Controls.Add(Me.GroupBox3)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.cmdOk)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmEditConf"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "עדכון קובץ תצורה"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox3.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Public WithEvents txtdocpath As System.Windows.Forms.TextBox
	Public WithEvents cmddocpath As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
	Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Public WithEvents txtXlsPath As System.Windows.Forms.TextBox
	Public WithEvents cmdXls As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Public WithEvents txtPwd As System.Windows.Forms.TextBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents txtUid As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents txtdbSqlName As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents txtServerName As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
#End Region 
End Class

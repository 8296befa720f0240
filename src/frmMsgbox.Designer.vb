<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgbox
    Inherits System.Windows.Forms.Form

    Public WithEvents msg As System.Windows.Forms.Label
    Public WithEvents cmdOk As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.msg = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'msg
        '
        Me.msg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.msg.Location = New System.Drawing.Point(12, 12)
        Me.msg.Name = "msg"
        Me.msg.Size = New System.Drawing.Size(360, 90)
        Me.msg.TabIndex = 1
        Me.msg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdOk
        '
        Me.cmdOk.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(147, 110)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(90, 35)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "אישור"
        '
        'frmMsgbox
        '
        Me.AcceptButton = Me.cmdOk
        Me.CancelButton = Me.cmdOk
        Me.BackColor = System.Drawing.Color.FromArgb(230, 242, 255)
        Me.ClientSize = New System.Drawing.Size(384, 157)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.msg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMsgbox"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "שים לב"
        Me.ResumeLayout(False)
    End Sub
End Class

''' <summary>
''' The start dialog. frmMain_Load shows it while GetDir and GetArea fill the trees, and they
''' write their progress to lblState.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgInit
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblState As System.Windows.Forms.Label

    Private Sub InitializeComponent()
        Me.lblState = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblState
        '
        Me.lblState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblState.Name = "lblState"
        Me.lblState.Text = "起動中..."
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgInit
        '
        Me.ClientSize = New System.Drawing.Size(320, 60)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblState)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "dlgInit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "楽楽楽天"
        Me.ResumeLayout(False)
    End Sub

End Class

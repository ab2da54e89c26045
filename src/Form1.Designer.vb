<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer; it is called by the constructor that DesignerGenerated has the compiler write.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FuncCodeLabel = New System.Windows.Forms.Label()
        Me.FuncCode = New System.Windows.Forms.NumericUpDown()
        Me.ScbIdLabel = New System.Windows.Forms.Label()
        Me.ScbId = New System.Windows.Forms.TextBox()
        Me.ProdIdLabel = New System.Windows.Forms.Label()
        Me.ProdId = New System.Windows.Forms.TextBox()
        Me.CallKeyChk = New System.Windows.Forms.Button()
        Me.Result = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        Me.FuncCodeLabel.Location = New System.Drawing.Point(12, 15)
        Me.FuncCodeLabel.Text = "Func_Code"
        Me.FuncCode.Location = New System.Drawing.Point(120, 12)
        Me.FuncCode.Maximum = 255
        Me.ScbIdLabel.Location = New System.Drawing.Point(12, 44)
        Me.ScbIdLabel.Text = "SCB_ID"
        Me.ScbId.Location = New System.Drawing.Point(120, 41)
        Me.ProdIdLabel.Location = New System.Drawing.Point(12, 73)
        Me.ProdIdLabel.Text = "Prod_ID"
        Me.ProdId.Location = New System.Drawing.Point(120, 70)
        Me.CallKeyChk.Location = New System.Drawing.Point(12, 100)
        Me.CallKeyChk.Size = New System.Drawing.Size(120, 25)
        Me.CallKeyChk.Text = "Call KeyChk"
        Me.Result.Location = New System.Drawing.Point(12, 135)
        Me.Result.Multiline = True
        Me.Result.ReadOnly = True
        Me.Result.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Result.Size = New System.Drawing.Size(360, 415)
        Me.ClientSize = New System.Drawing.Size(384, 562)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.FuncCodeLabel, Me.FuncCode, Me.ScbIdLabel, Me.ScbId, Me.ProdIdLabel, Me.ProdId, Me.CallKeyChk, Me.Result})
        Me.Text = "TestKeyChk"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents FuncCodeLabel As System.Windows.Forms.Label
    Friend WithEvents FuncCode As System.Windows.Forms.NumericUpDown
    Friend WithEvents ScbIdLabel As System.Windows.Forms.Label
    Friend WithEvents ScbId As System.Windows.Forms.TextBox
    Friend WithEvents ProdIdLabel As System.Windows.Forms.Label
    Friend WithEvents ProdId As System.Windows.Forms.TextBox
    Friend WithEvents CallKeyChk As System.Windows.Forms.Button
    Friend WithEvents Result As System.Windows.Forms.TextBox
End Class

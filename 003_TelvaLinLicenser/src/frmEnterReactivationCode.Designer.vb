<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnterReactivationCode
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.btnReactivate = New DevExpress.XtraEditors.SimpleButton()
        Me.msgReactivated = New TelvaLin.Message.Message()
        Me.msgRefused = New TelvaLin.Message.Message()
        Me.SuspendLayout()
        Me.lblCode.Bounds = New System.Drawing.Rectangle(12, 12, 396, 20)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Text = "Enter the reactivation code that you received:"
        Me.txtCode.Bounds = New System.Drawing.Rectangle(12, 36, 396, 20)
        Me.txtCode.Name = "txtCode"
        Me.btnReactivate.Bounds = New System.Drawing.Rectangle(288, 72, 120, 27)
        Me.btnReactivate.Name = "btnReactivate"
        Me.btnReactivate.Text = "Reactivate"
        Me.msgReactivated.Text = "The software has been reactivated."
        Me.msgReactivated.Title = "Reactivation"
        Me.msgRefused.Text = "The reactivation code is not valid for this computer."
        Me.msgRefused.Title = "Reactivation"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 120)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.btnReactivate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnterReactivationCode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reactivation"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnReactivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents msgReactivated As TelvaLin.Message.Message
    Friend WithEvents msgRefused As TelvaLin.Message.Message
End Class

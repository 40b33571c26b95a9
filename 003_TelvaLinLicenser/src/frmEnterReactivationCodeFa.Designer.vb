<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnterReactivationCodeFa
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
        Me.lblCode.Text = "کد فعال‌سازی دوباره را وارد کنید:"
        Me.txtCode.Bounds = New System.Drawing.Rectangle(12, 36, 396, 20)
        Me.txtCode.Name = "txtCode"
        Me.btnReactivate.Bounds = New System.Drawing.Rectangle(12, 72, 120, 27)
        Me.btnReactivate.Name = "btnReactivate"
        Me.btnReactivate.Text = "فعال‌سازی دوباره"
        Me.msgReactivated.Text = "نرم‌افزار دوباره فعال شد."
        Me.msgReactivated.Title = "فعال‌سازی دوباره"
        Me.msgRefused.Text = "این کد برای این رایانه معتبر نیست."
        Me.msgRefused.Title = "فعال‌سازی دوباره"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 120)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.btnReactivate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnterReactivationCodeFa"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "فعال‌سازی دوباره"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnReactivate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents msgReactivated As TelvaLin.Message.Message
    Friend WithEvents msgRefused As TelvaLin.Message.Message
End Class

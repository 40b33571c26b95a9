<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeactivate
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.MemoEdit()
        Me.btnDeactivate = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.lblNote.Bounds = New System.Drawing.Rectangle(12, 12, 396, 36)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "نرم‌افزار را روی این رایانه غیرفعال کنید؛ برای فعال‌سازی دوباره، کد زیر را بفرستید."
        Me.txtCode.Bounds = New System.Drawing.Rectangle(12, 52, 396, 70)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.ReadOnly = True
        Me.btnDeactivate.Bounds = New System.Drawing.Rectangle(12, 132, 120, 27)
        Me.btnDeactivate.Name = "btnDeactivate"
        Me.btnDeactivate.Text = "غیرفعال‌سازی"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 170)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.btnDeactivate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeactivate"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "غیرفعال‌سازی"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnDeactivate As DevExpress.XtraEditors.SimpleButton
End Class

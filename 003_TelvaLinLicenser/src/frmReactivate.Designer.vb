<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReactivate
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblNote = New DevExpress.XtraEditors.LabelControl()
        Me.txtCode = New DevExpress.XtraEditors.MemoEdit()
        Me.btnDeactivate = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.lblNote.Bounds = New System.Drawing.Rectangle(12, 12, 396, 36)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Text = "Deactivate this software on this computer to move it; send the code below to reactivate it."
        Me.txtCode.Bounds = New System.Drawing.Rectangle(12, 52, 396, 70)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.ReadOnly = True
        Me.btnDeactivate.Bounds = New System.Drawing.Rectangle(288, 132, 120, 27)
        Me.btnDeactivate.Name = "btnDeactivate"
        Me.btnDeactivate.Text = "Deactivate"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 170)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.btnDeactivate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReactivate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deactivation"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCode As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnDeactivate As DevExpress.XtraEditors.SimpleButton
End Class

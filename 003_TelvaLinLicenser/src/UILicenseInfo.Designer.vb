Namespace InfoForms
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class UILicenseInfo
        Inherits DevExpress.XtraEditors.XtraForm

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.pbLogo = New DevExpress.XtraEditors.PictureEdit()
            Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
            Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
            Me.SuspendLayout()
            Me.pbLogo.Bounds = New System.Drawing.Rectangle(12, 12, 64, 64)
            Me.pbLogo.Name = "pbLogo"
            Me.lblInfo.Bounds = New System.Drawing.Rectangle(88, 12, 320, 150)
            Me.lblInfo.Name = "lblInfo"
            Me.btnOK.Bounds = New System.Drawing.Rectangle(330, 170, 80, 27)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Text = "OK"
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(420, 208)
            Me.Controls.Add(Me.pbLogo)
            Me.Controls.Add(Me.lblInfo)
            Me.Controls.Add(Me.btnOK)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "UILicenseInfo"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Licence Information"
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents pbLogo As DevExpress.XtraEditors.PictureEdit
        Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
        Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    End Class
End Namespace

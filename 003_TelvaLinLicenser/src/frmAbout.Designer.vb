Namespace AboutForms
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmAbout
        Inherits DevExpress.XtraEditors.XtraForm

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.pbLogo = New DevExpress.XtraEditors.PictureEdit()
            Me.lblSoftware = New DevExpress.XtraEditors.LabelControl()
            Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
            Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
            Me.SuspendLayout()
            Me.pbLogo.Bounds = New System.Drawing.Rectangle(12, 12, 64, 64)
            Me.pbLogo.Name = "pbLogo"
            Me.lblSoftware.Bounds = New System.Drawing.Rectangle(88, 12, 320, 22)
            Me.lblSoftware.Name = "lblSoftware"
            Me.lblSoftware.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
            Me.lblDescription.Bounds = New System.Drawing.Rectangle(88, 40, 320, 120)
            Me.lblDescription.Name = "lblDescription"
            Me.btnOK.Bounds = New System.Drawing.Rectangle(330, 170, 80, 27)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Text = "OK"
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(420, 208)
            Me.Controls.Add(Me.pbLogo)
            Me.Controls.Add(Me.lblSoftware)
            Me.Controls.Add(Me.lblDescription)
            Me.Controls.Add(Me.btnOK)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmAbout"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "About"
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents pbLogo As DevExpress.XtraEditors.PictureEdit
        Friend WithEvents lblSoftware As DevExpress.XtraEditors.LabelControl
        Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
        Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    End Class
End Namespace

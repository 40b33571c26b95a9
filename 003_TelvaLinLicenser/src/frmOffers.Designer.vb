<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOffers
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New TelvaLin.Licenser.uc_Offers()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.PanelControl1.Bounds = New System.Drawing.Rectangle(12, 12, 344, 168)
        Me.PanelControl1.Name = "PanelControl1"
        Me.btnOK.Bounds = New System.Drawing.Rectangle(276, 186, 80, 27)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "Close"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(368, 220)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOffers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Offers"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As TelvaLin.Licenser.uc_Offers
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Offers
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pbOffer = New DevExpress.XtraEditors.PictureEdit()
        Me.lblOffer = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.pbOffer.Bounds = New System.Drawing.Rectangle(0, 0, 120, 120)
        Me.pbOffer.Name = "pbOffer"
        Me.pbOffer.Image = Global.ProjectResources.ResourceStrings.Offer
        Me.lblOffer.Bounds = New System.Drawing.Rectangle(128, 0, 216, 120)
        Me.lblOffer.Name = "lblOffer"
        Me.lblOffer.Text = "Buy the full licence of this software and get every update of its version, with support by email."
        Me.ClientSize = New System.Drawing.Size(344, 168)
        Me.Controls.Add(Me.pbOffer)
        Me.Controls.Add(Me.lblOffer)
        Me.Name = "uc_Offers"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pbOffer As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblOffer As DevExpress.XtraEditors.LabelControl
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Excel2007RefEdit
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.btnMinMax = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtAddress
        '
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.TabIndex = 0
        '
        'btnMinMax
        '
        Me.btnMinMax.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMinMax.Name = "btnMinMax"
        Me.btnMinMax.Size = New System.Drawing.Size(27, 27)
        Me.btnMinMax.TabIndex = 1
        Me.btnMinMax.UseVisualStyleBackColor = True
        '
        'Excel2007RefEdit
        '
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.btnMinMax)
        Me.Name = "Excel2007RefEdit"
        Me.Size = New System.Drawing.Size(195, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnMinMax As System.Windows.Forms.Button

End Class

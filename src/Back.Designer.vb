<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Back
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Back
        '
        Me.Name = "Back"
        Me.Text = "Back"
        Me.ResumeLayout(False)

    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnecTied
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LButton = New System.Windows.Forms.Button()
        Me.Center = New System.Windows.Forms.Panel()
        Me.Rup = New System.Windows.Forms.Panel()
        Me.Right = New System.Windows.Forms.Panel()
        Me.Lup = New System.Windows.Forms.Panel()
        Me.RButton = New System.Windows.Forms.Button()
        Me.Left = New System.Windows.Forms.Panel()
        Me.Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LButton
        '
        Me.LButton.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LButton.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources.leftArrow
        Me.LButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LButton.Location = New System.Drawing.Point(12, 125)
        Me.LButton.Name = "LButton"
        Me.LButton.Size = New System.Drawing.Size(88, 441)
        Me.LButton.TabIndex = 9
        Me.LButton.UseVisualStyleBackColor = False
        '
        'Center
        '
        Me.Center.AccessibleDescription = "Web"
        Me.Center.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources.tablet
        Me.Center.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Center.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Center.Location = New System.Drawing.Point(312, 389)
        Me.Center.Name = "Center"
        Me.Center.Size = New System.Drawing.Size(368, 328)
        Me.Center.TabIndex = 8
        '
        'Rup
        '
        Me.Rup.AccessibleDescription = "Barcode"
        Me.Rup.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources.shopping
        Me.Rup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Rup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Rup.Location = New System.Drawing.Point(574, 29)
        Me.Rup.Name = "Rup"
        Me.Rup.Size = New System.Drawing.Size(161, 133)
        Me.Rup.TabIndex = 7
        '
        'Right
        '
        Me.Right.AccessibleDescription = "Paint"
        Me.Right.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources.paint
        Me.Right.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Right.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Right.Location = New System.Drawing.Point(692, 200)
        Me.Right.Name = "Right"
        Me.Right.Size = New System.Drawing.Size(202, 177)
        Me.Right.TabIndex = 6
        '
        'Lup
        '
        Me.Lup.AccessibleDescription = "Shopping"
        Me.Lup.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources.cart
        Me.Lup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Lup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lup.Location = New System.Drawing.Point(290, 29)
        Me.Lup.Name = "Lup"
        Me.Lup.Size = New System.Drawing.Size(161, 133)
        Me.Lup.TabIndex = 4
        '
        'RButton
        '
        Me.RButton.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RButton.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources.rightArrow
        Me.RButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RButton.Location = New System.Drawing.Point(890, 125)
        Me.RButton.Name = "RButton"
        Me.RButton.Size = New System.Drawing.Size(118, 441)
        Me.RButton.TabIndex = 2
        Me.RButton.UseVisualStyleBackColor = False
        '
        'Left
        '
        Me.Left.AccessibleDescription = "Photo"
        Me.Left.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources.photo
        Me.Left.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Left.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Left.Location = New System.Drawing.Point(86, 200)
        Me.Left.Name = "Left"
        Me.Left.Size = New System.Drawing.Size(186, 177)
        Me.Left.TabIndex = 5
        '
        'Label
        '
        Me.Label.AutoSize = True
        Me.Label.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label.Font = New System.Drawing.Font("Courier New", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label.Location = New System.Drawing.Point(278, 243)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(412, 73)
        Me.Label.TabIndex = 10
        Me.Label.Text = "Access Web"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ConnecTied
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.WindowsApplication2.My.Resources.Resources.mainBackground_01
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.LButton)
        Me.Controls.Add(Me.Center)
        Me.Controls.Add(Me.Rup)
        Me.Controls.Add(Me.Right)
        Me.Controls.Add(Me.Lup)
        Me.Controls.Add(Me.RButton)
        Me.Controls.Add(Me.Left)
        Me.Name = "ConnecTied"
        Me.Text = "ConnecTied"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RButton As System.Windows.Forms.Button
    Friend WithEvents Lup As System.Windows.Forms.Panel
    Friend WithEvents Left As System.Windows.Forms.Panel
    Friend WithEvents Center As System.Windows.Forms.Panel
    Friend WithEvents Right As System.Windows.Forms.Panel
    Friend WithEvents Rup As System.Windows.Forms.Panel
    Friend WithEvents LButton As System.Windows.Forms.Button
    Friend WithEvents Label As System.Windows.Forms.Label

End Class

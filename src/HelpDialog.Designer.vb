<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelpDialog
    Inherits Telerik.WinControls.UI.ShapedForm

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
        Me.imgHelpText = New System.Windows.Forms.PictureBox()
        Me.imgClose = New System.Windows.Forms.PictureBox()
        CType(Me.imgHelpText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgHelpText
        '
        Me.imgHelpText.Image = My.Resources.Resources.HelpText
        Me.imgHelpText.Location = New System.Drawing.Point(12, 24)
        Me.imgHelpText.Name = "imgHelpText"
        Me.imgHelpText.Size = New System.Drawing.Size(400, 300)
        Me.imgHelpText.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgHelpText.TabIndex = 0
        Me.imgHelpText.TabStop = False
        '
        'imgClose
        '
        Me.imgClose.BackgroundImage = My.Resources.Resources.Close
        Me.imgClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgClose.Location = New System.Drawing.Point(406, 5)
        Me.imgClose.Name = "imgClose"
        Me.imgClose.Size = New System.Drawing.Size(15, 14)
        Me.imgClose.TabIndex = 1
        Me.imgClose.TabStop = False
        '
        'HelpDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(424, 336)
        Me.Controls.Add(Me.imgClose)
        Me.Controls.Add(Me.imgHelpText)
        Me.Name = "HelpDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Help"
        CType(Me.imgHelpText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgHelpText As System.Windows.Forms.PictureBox
    Friend WithEvents imgClose As System.Windows.Forms.PictureBox
End Class

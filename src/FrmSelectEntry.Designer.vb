<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectEntry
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
        Me.lstEntries = New System.Windows.Forms.ListView()
        Me.colDotNr = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDocket = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDBA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colCity = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnSelect = New Telerik.WinControls.UI.RadButton()
        Me.imgClose = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstEntries
        '
        Me.lstEntries.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lstEntries.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDotNr, Me.colDocket, Me.colName, Me.colDBA, Me.colCity, Me.colState})
        Me.lstEntries.FullRowSelect = True
        Me.lstEntries.HideSelection = False
        Me.lstEntries.Location = New System.Drawing.Point(12, 30)
        Me.lstEntries.MultiSelect = False
        Me.lstEntries.Name = "lstEntries"
        Me.lstEntries.Size = New System.Drawing.Size(656, 200)
        Me.lstEntries.TabIndex = 0
        Me.lstEntries.UseCompatibleStateImageBehavior = False
        Me.lstEntries.View = System.Windows.Forms.View.Details
        '
        'colDotNr
        '
        Me.colDotNr.Text = "USDOT Number"
        Me.colDotNr.Width = 95
        '
        'colDocket
        '
        Me.colDocket.Text = "Docket"
        Me.colDocket.Width = 80
        '
        'colName
        '
        Me.colName.Text = "Legal Name"
        Me.colName.Width = 180
        '
        'colDBA
        '
        Me.colDBA.Text = "DBA Name"
        Me.colDBA.Width = 140
        '
        'colCity
        '
        Me.colCity.Text = "City"
        Me.colCity.Width = 110
        '
        'colState
        '
        Me.colState.Text = "State"
        Me.colState.Width = 45
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSelect.DisplayStyle = Telerik.WinControls.DisplayStyle.Image
        Me.btnSelect.Image = My.Resources.Resources.Next_x32gif
        Me.btnSelect.Location = New System.Drawing.Point(628, 236)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(40, 40)
        Me.btnSelect.TabIndex = 1
        CType(Me.btnSelect.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Image = My.Resources.Resources.Next_x32gif
        CType(Me.btnSelect.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).DisplayStyle = Telerik.WinControls.DisplayStyle.Image
        '
        'imgClose
        '
        Me.imgClose.BackgroundImage = My.Resources.Resources.Close
        Me.imgClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgClose.Location = New System.Drawing.Point(662, 5)
        Me.imgClose.Name = "imgClose"
        Me.imgClose.Size = New System.Drawing.Size(15, 14)
        Me.imgClose.TabIndex = 2
        Me.imgClose.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Several carriers found, choose one:"
        '
        'FrmSelectEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(680, 282)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.imgClose)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.lstEntries)
        Me.Name = "FrmSelectEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FrmSelectEntry"
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstEntries As System.Windows.Forms.ListView
    Friend WithEvents colDotNr As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDocket As System.Windows.Forms.ColumnHeader
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDBA As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCity As System.Windows.Forms.ColumnHeader
    Friend WithEvents colState As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSelect As Telerik.WinControls.UI.RadButton
    Friend WithEvents imgClose As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.components = New System.ComponentModel.Container()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.lCUName = New System.Windows.Forms.Label()
        Me.lLicensed = New System.Windows.Forms.Label()
        Me.lCopyright = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.lLicenseType = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.pbCompLogo = New System.Windows.Forms.PictureBox()
        Me.pbProdLogo = New System.Windows.Forms.PictureBox()
        Me.MainPanel.SuspendLayout()
        CType(Me.pbCompLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainPanel
        '
        Me.MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainPanel.Controls.Add(Me.pbCompLogo)
        Me.MainPanel.Controls.Add(Me.Label2)
        Me.MainPanel.Controls.Add(Me.OkButton)
        Me.MainPanel.Controls.Add(Me.lCUName)
        Me.MainPanel.Controls.Add(Me.lLicensed)
        Me.MainPanel.Controls.Add(Me.lCopyright)
        Me.MainPanel.Controls.Add(Me.VersionLabel)
        Me.MainPanel.Controls.Add(Me.lLicenseType)
        Me.MainPanel.Controls.Add(Me.Label1)
        Me.MainPanel.Controls.Add(Me.pbProdLogo)
        Me.MainPanel.Location = New System.Drawing.Point(9, 9)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(562, 184)
        Me.MainPanel.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(-1, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(583, 1)
        Me.Label2.TabIndex = 9
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OkButton.Location = New System.Drawing.Point(355, 600)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(57, 27)
        Me.OkButton.TabIndex = 8
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'lCUName
        '
        Me.lCUName.AutoSize = True
        Me.lCUName.ForeColor = System.Drawing.Color.Blue
        Me.lCUName.Location = New System.Drawing.Point(9, 159)
        Me.lCUName.Name = "lCUName"
        Me.lCUName.Size = New System.Drawing.Size(76, 15)
        Me.lCUName.TabIndex = 7
        Me.lCUName.Text = "Licensed to..."
        '
        'lLicensed
        '
        Me.lLicensed.AutoSize = True
        Me.lLicensed.Location = New System.Drawing.Point(9, 135)
        Me.lLicensed.Name = "lLicensed"
        Me.lLicensed.Size = New System.Drawing.Size(145, 15)
        Me.lLicensed.TabIndex = 4
        Me.lLicensed.Text = "This product is licensed to"
        '
        'lCopyright
        '
        Me.lCopyright.AutoSize = True
        Me.lCopyright.Location = New System.Drawing.Point(129, 101)
        Me.lCopyright.Name = "lCopyright"
        Me.lCopyright.Size = New System.Drawing.Size(69, 15)
        Me.lCopyright.TabIndex = 5
        Me.lCopyright.Text = "Copyright..."
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(129, 77)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(55, 15)
        Me.VersionLabel.TabIndex = 4
        Me.VersionLabel.Text = "Version..."
        '
        'lLicenseType
        '
        Me.lLicenseType.AutoSize = True
        Me.lLicenseType.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.lLicenseType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.lLicenseType.Location = New System.Drawing.Point(129, 43)
        Me.lLicenseType.Name = "lLicenseType"
        Me.lLicenseType.Size = New System.Drawing.Size(123, 25)
        Me.lLicenseType.TabIndex = 3
        Me.lLicenseType.Text = "License Type..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.Label1.Location = New System.Drawing.Point(129, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "PDF to HTML"
        '
        'HelpToolTip
        '
        Me.HelpToolTip.IsBalloon = True
        '
        'pbCompLogo
        '
        Me.pbCompLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCompLogo.Image = Global.My.Resources.Resources.tsslogo
        Me.pbCompLogo.Location = New System.Drawing.Point(420, 2)
        Me.pbCompLogo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pbCompLogo.Name = "pbCompLogo"
        Me.pbCompLogo.Size = New System.Drawing.Size(132, 60)
        Me.pbCompLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbCompLogo.TabIndex = 12
        Me.pbCompLogo.TabStop = False
        '
        'pbProdLogo
        '
        Me.pbProdLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbProdLogo.Image = Global.My.Resources.Resources.logo
        Me.pbProdLogo.Location = New System.Drawing.Point(0, 0)
        Me.pbProdLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbProdLogo.Name = "pbProdLogo"
        Me.pbProdLogo.Size = New System.Drawing.Size(120, 120)
        Me.pbProdLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbProdLogo.TabIndex = 0
        Me.pbProdLogo.TabStop = False
        Me.HelpToolTip.SetToolTip(Me.pbProdLogo, "Visits PDF to HTML's homepage.")
        '
        'About
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(580, 202)
        Me.Controls.Add(Me.MainPanel)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About PDF to HTML"
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        CType(Me.pbCompLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbProdLogo As System.Windows.Forms.PictureBox
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lLicenseType As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents lCopyright As System.Windows.Forms.Label
    Friend WithEvents lCUName As System.Windows.Forms.Label
    Friend WithEvents lLicensed As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pbCompLogo As System.Windows.Forms.PictureBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.mLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDE = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEN = New System.Windows.Forms.ToolStripMenuItem()
        Me.miES = New System.Windows.Forms.ToolStripMenuItem()
        Me.miIT = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNL = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPT_BR = New System.Windows.Forms.ToolStripMenuItem()
        Me.miRU = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSL = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSC = New System.Windows.Forms.ToolStripMenuItem()
        Me.miTC = New System.Windows.Forms.ToolStripMenuItem()
        Me.miFR = New System.Windows.Forms.ToolStripMenuItem()
        Me.miJA = New System.Windows.Forms.ToolStripMenuItem()
        Me.miKO = New System.Windows.Forms.ToolStripMenuItem()
        Me.mUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mBuy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.lWait = New System.Windows.Forms.Label()
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mLanguage, Me.mUpdate, Me.mBuy, Me.mAbout})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(600, 31)
        Me.MainMenu.TabIndex = 0
        '
        'mLanguage
        '
        Me.mLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miDE, Me.miEN, Me.miES, Me.miIT, Me.miNL, Me.miPT_BR, Me.miRU, Me.miSL, Me.miSC, Me.miTC, Me.miFR, Me.miJA, Me.miKO})
        Me.mLanguage.Image = Global.My.Resources.Resources.lang24
        Me.mLanguage.Name = "mLanguage"
        Me.mLanguage.Text = "Language"
        '
        'miDE
        '
        Me.miDE.Name = "miDE"
        Me.miDE.Tag = "de"
        Me.miDE.Text = DE
        '
        'miEN
        '
        Me.miEN.Name = "miEN"
        Me.miEN.Tag = "en"
        Me.miEN.Text = EN
        '
        'miES
        '
        Me.miES.Name = "miES"
        Me.miES.Tag = "es"
        Me.miES.Text = ES
        '
        'miIT
        '
        Me.miIT.Name = "miIT"
        Me.miIT.Tag = "it"
        Me.miIT.Text = IT
        '
        'miNL
        '
        Me.miNL.Name = "miNL"
        Me.miNL.Tag = "nl"
        Me.miNL.Text = NL
        '
        'miPT_BR
        '
        Me.miPT_BR.Name = "miPT_BR"
        Me.miPT_BR.Tag = "pt_br"
        Me.miPT_BR.Text = PT_BR
        '
        'miRU
        '
        Me.miRU.Name = "miRU"
        Me.miRU.Tag = "ru"
        Me.miRU.Text = RU
        '
        'miSL
        '
        Me.miSL.Name = "miSL"
        Me.miSL.Tag = "sl"
        Me.miSL.Text = SL
        '
        'miSC
        '
        Me.miSC.Name = "miSC"
        Me.miSC.Tag = "sc"
        Me.miSC.Text = SC
        '
        'miTC
        '
        Me.miTC.Name = "miTC"
        Me.miTC.Tag = "tc"
        Me.miTC.Text = TC
        '
        'miFR
        '
        Me.miFR.Name = "miFR"
        Me.miFR.Tag = "fr"
        Me.miFR.Text = FR
        '
        'miJA
        '
        Me.miJA.Name = "miJA"
        Me.miJA.Tag = "ja"
        Me.miJA.Text = JA
        '
        'miKO
        '
        Me.miKO.Name = "miKO"
        Me.miKO.Tag = "ko"
        Me.miKO.Text = KO
        '
        'mUpdate
        '
        Me.mUpdate.Image = Global.My.Resources.Resources.view24
        Me.mUpdate.Name = "mUpdate"
        Me.mUpdate.Text = "Check for Updates"
        '
        'mBuy
        '
        Me.mBuy.Image = Global.My.Resources.Resources.license24
        Me.mBuy.Name = "mBuy"
        Me.mBuy.Text = "Buy Now"
        '
        'mAbout
        '
        Me.mAbout.Image = Global.My.Resources.Resources.help24
        Me.mAbout.Name = "mAbout"
        Me.mAbout.Text = "About PDF to HTML"
        '
        'lWait
        '
        Me.lWait.AutoSize = True
        Me.lWait.BackColor = System.Drawing.Color.LightYellow
        Me.lWait.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lWait.Name = "lWait"
        Me.lWait.Padding = New System.Windows.Forms.Padding(12)
        Me.lWait.TabIndex = 1
        Me.lWait.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(600, 360)
        Me.Controls.Add(Me.lWait)
        Me.Controls.Add(Me.MainMenu)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PDF to HTML"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents mLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miEN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miES As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miIT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miNL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPT_BR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miRU As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miTC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miFR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miJA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miKO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mBuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lWait As System.Windows.Forms.Label
End Class

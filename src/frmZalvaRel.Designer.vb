<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZalvaRel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZalvaRel))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsEnterCode = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsGetCode = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsLicenceDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsWebsite = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsFeedback = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnStringingTable = New System.Windows.Forms.Button()
        Me.btnTensionSagBlowout = New System.Windows.Forms.Button()
        Me.btnInitialTension = New System.Windows.Forms.Button()
        Me.btnFinalTension = New System.Windows.Forms.Button()
        Me.btnMES = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Image = Global.ZalvaRel.My.Resources.Resources.Cancel
        Me.btnClose.Location = New System.Drawing.Point(121, 630)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 62)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(342, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHelpToolStripMenuItem, Me.ToolStripSeparator2, Me.tsEnterCode, Me.tsGetCode, Me.tsLicenceDetails, Me.ToolStripSeparator3, Me.tsWebsite, Me.tsFeedback, Me.ToolStripSeparator4, Me.tsAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ViewHelpToolStripMenuItem
        '
        Me.ViewHelpToolStripMenuItem.Image = Global.ZalvaRel.My.Resources.Resources.Help1
        Me.ViewHelpToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ViewHelpToolStripMenuItem.Name = "ViewHelpToolStripMenuItem"
        Me.ViewHelpToolStripMenuItem.Size = New System.Drawing.Size(283, 38)
        Me.ViewHelpToolStripMenuItem.Text = "View Help"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(280, 6)
        '
        'tsEnterCode
        '
        Me.tsEnterCode.Name = "tsEnterCode"
        Me.tsEnterCode.Size = New System.Drawing.Size(283, 38)
        Me.tsEnterCode.Text = "Enter Registration Code"
        '
        'tsGetCode
        '
        Me.tsGetCode.Name = "tsGetCode"
        Me.tsGetCode.Size = New System.Drawing.Size(283, 38)
        Me.tsGetCode.Text = "Request Registration Code by Email"
        '
        'tsLicenceDetails
        '
        Me.tsLicenceDetails.Name = "tsLicenceDetails"
        Me.tsLicenceDetails.Size = New System.Drawing.Size(283, 38)
        Me.tsLicenceDetails.Text = "Licence Details"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(280, 6)
        '
        'tsWebsite
        '
        Me.tsWebsite.Image = Global.ZalvaRel.My.Resources.Resources.WebSite2
        Me.tsWebsite.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsWebsite.Name = "tsWebsite"
        Me.tsWebsite.Size = New System.Drawing.Size(283, 38)
        Me.tsWebsite.Text = "CYREVIO Website"
        '
        'tsFeedback
        '
        Me.tsFeedback.Image = Global.ZalvaRel.My.Resources.Resources.mail
        Me.tsFeedback.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsFeedback.Name = "tsFeedback"
        Me.tsFeedback.Size = New System.Drawing.Size(283, 38)
        Me.tsFeedback.Text = "Email Support/Feedback/Suggestion"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(280, 6)
        '
        'tsAbout
        '
        Me.tsAbout.Image = Global.ZalvaRel.My.Resources.Resources.About
        Me.tsAbout.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsAbout.Name = "tsAbout"
        Me.tsAbout.Size = New System.Drawing.Size(283, 38)
        Me.tsAbout.Text = "About CYREVIO Calculators"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'Button2
        '
        Me.Button2.Image = Global.ZalvaRel.My.Resources.Resources.ConductorLibrariesNEW
        Me.Button2.Location = New System.Drawing.Point(24, 536)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(289, 75)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Conductor Libraries"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnStringingTable
        '
        Me.btnStringingTable.AutoSize = True
        Me.btnStringingTable.Image = Global.ZalvaRel.My.Resources.Resources.StringingTables3
        Me.btnStringingTable.Location = New System.Drawing.Point(24, 430)
        Me.btnStringingTable.Name = "btnStringingTable"
        Me.btnStringingTable.Size = New System.Drawing.Size(289, 91)
        Me.btnStringingTable.TabIndex = 5
        Me.btnStringingTable.Text = "Stringing Tables"
        Me.btnStringingTable.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnStringingTable.UseVisualStyleBackColor = True
        '
        'btnTensionSagBlowout
        '
        Me.btnTensionSagBlowout.AutoSize = True
        Me.btnTensionSagBlowout.Image = Global.ZalvaRel.My.Resources.Resources.TensionsSagsBlowoutCalculation2
        Me.btnTensionSagBlowout.Location = New System.Drawing.Point(24, 328)
        Me.btnTensionSagBlowout.Name = "btnTensionSagBlowout"
        Me.btnTensionSagBlowout.Size = New System.Drawing.Size(289, 91)
        Me.btnTensionSagBlowout.TabIndex = 4
        Me.btnTensionSagBlowout.Text = "Tensions, Sags && Blowout"
        Me.btnTensionSagBlowout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnTensionSagBlowout.UseVisualStyleBackColor = True
        '
        'btnInitialTension
        '
        Me.btnInitialTension.AutoSize = True
        Me.btnInitialTension.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInitialTension.Image = Global.ZalvaRel.My.Resources.Resources.EverydayTensionFromConditions
        Me.btnInitialTension.Location = New System.Drawing.Point(24, 222)
        Me.btnInitialTension.Name = "btnInitialTension"
        Me.btnInitialTension.Size = New System.Drawing.Size(289, 100)
        Me.btnInitialTension.TabIndex = 2
        Me.btnInitialTension.Text = "Everyday Tension from Final Conditions"
        Me.btnInitialTension.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnInitialTension.UseVisualStyleBackColor = True
        '
        'btnFinalTension
        '
        Me.btnFinalTension.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalTension.Image = Global.ZalvaRel.My.Resources.Resources.TensionFromEverydayCapture2
        Me.btnFinalTension.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFinalTension.Location = New System.Drawing.Point(24, 124)
        Me.btnFinalTension.Name = "btnFinalTension"
        Me.btnFinalTension.Size = New System.Drawing.Size(289, 92)
        Me.btnFinalTension.TabIndex = 1
        Me.btnFinalTension.Text = "Conductor Tension from Everyday Conditions"
        Me.btnFinalTension.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFinalTension.UseVisualStyleBackColor = True
        '
        'btnMES
        '
        Me.btnMES.AutoSize = True
        Me.btnMES.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMES.Image = Global.ZalvaRel.My.Resources.Resources.MESCapture4
        Me.btnMES.Location = New System.Drawing.Point(24, 27)
        Me.btnMES.Name = "btnMES"
        Me.btnMES.Size = New System.Drawing.Size(289, 91)
        Me.btnMES.TabIndex = 0
        Me.btnMES.Text = "MES\Equivalent Span"
        Me.btnMES.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnMES.UseVisualStyleBackColor = True
        '
        'frmZalvaRel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 704)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnStringingTable)
        Me.Controls.Add(Me.btnTensionSagBlowout)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnInitialTension)
        Me.Controls.Add(Me.btnFinalTension)
        Me.Controls.Add(Me.btnMES)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmZalvaRel"
        Me.Text = "CYREVIO Calculators"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnMES As Button
    Friend WithEvents btnFinalTension As Button
    Friend WithEvents btnInitialTension As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnTensionSagBlowout As Button
    Friend WithEvents btnStringingTable As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewHelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents tsGetCode As ToolStripMenuItem
    Friend WithEvents tsLicenceDetails As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents tsWebsite As ToolStripMenuItem
    Friend WithEvents tsFeedback As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsEnterCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsAbout As System.Windows.Forms.ToolStripMenuItem
End Class

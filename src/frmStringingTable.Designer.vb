<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStringingTable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStringingTable))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtMES = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStringing = New System.Windows.Forms.TextBox()
        Me.txtSTemperature = New System.Windows.Forms.TextBox()
        Me.lblStartTension = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTempEveryday = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmbConductor = New System.Windows.Forms.ComboBox()
        Me.lblCBL = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSpanIncrement = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtEndSpan = New System.Windows.Forms.TextBox()
        Me.txtStartSpan = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtTemperatureIncrement = New System.Windows.Forms.TextBox()
        Me.lblTempInc = New System.Windows.Forms.Label()
        Me.txtEndTemperature = New System.Windows.Forms.TextBox()
        Me.txtStartTemperature = New System.Windows.Forms.TextBox()
        Me.lblTempEnd = New System.Windows.Forms.Label()
        Me.lbltempStart = New System.Windows.Forms.Label()
        Me.dgSags = New System.Windows.Forms.DataGridView()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.pDoc = New System.Drawing.Printing.PrintDocument()
        Me.pageSet = New System.Windows.Forms.PageSetupDialog()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsCalculate = New System.Windows.Forms.ToolStripButton()
        Me.tsClose = New System.Windows.Forms.ToolStripButton()
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgSags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtMES)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtStringing)
        Me.GroupBox2.Controls.Add(Me.txtSTemperature)
        Me.GroupBox2.Controls.Add(Me.lblStartTension)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblTempEveryday)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(253, 202)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(622, 173)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Everyday Conditions"
        '
        'txtMES
        '
        Me.txtMES.Location = New System.Drawing.Point(294, 130)
        Me.txtMES.Name = "txtMES"
        Me.txtMES.Size = New System.Drawing.Size(116, 23)
        Me.txtMES.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(133, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "MES (m)"
        '
        'txtStringing
        '
        Me.txtStringing.Location = New System.Drawing.Point(294, 57)
        Me.txtStringing.Name = "txtStringing"
        Me.txtStringing.Size = New System.Drawing.Size(116, 23)
        Me.txtStringing.TabIndex = 6
        '
        'txtSTemperature
        '
        Me.txtSTemperature.Location = New System.Drawing.Point(294, 22)
        Me.txtSTemperature.Name = "txtSTemperature"
        Me.txtSTemperature.Size = New System.Drawing.Size(119, 23)
        Me.txtSTemperature.TabIndex = 2
        Me.txtSTemperature.Text = "15"
        '
        'lblStartTension
        '
        Me.lblStartTension.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStartTension.Location = New System.Drawing.Point(294, 91)
        Me.lblStartTension.Name = "lblStartTension"
        Me.lblStartTension.Size = New System.Drawing.Size(117, 27)
        Me.lblStartTension.TabIndex = 2
        Me.lblStartTension.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(133, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Tension (%CBL)"
        '
        'lblTempEveryday
        '
        Me.lblTempEveryday.AutoSize = True
        Me.lblTempEveryday.Location = New System.Drawing.Point(133, 25)
        Me.lblTempEveryday.Name = "lblTempEveryday"
        Me.lblTempEveryday.Size = New System.Drawing.Size(75, 15)
        Me.lblTempEveryday.TabIndex = 0
        Me.lblTempEveryday.Text = "Temperature"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(133, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Tension (kN)"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbGroup)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.cmbConductor)
        Me.GroupBox4.Controls.Add(Me.lblCBL)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(253, 36)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(622, 160)
        Me.GroupBox4.TabIndex = 23
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Conductor"
        '
        'cmbConductor
        '
        Me.cmbConductor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConductor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbConductor.FormattingEnabled = True
        Me.cmbConductor.Location = New System.Drawing.Point(149, 80)
        Me.cmbConductor.MaxDropDownItems = 12
        Me.cmbConductor.Name = "cmbConductor"
        Me.cmbConductor.Size = New System.Drawing.Size(445, 23)
        Me.cmbConductor.TabIndex = 4
        '
        'lblCBL
        '
        Me.lblCBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCBL.Location = New System.Drawing.Point(297, 122)
        Me.lblCBL.Name = "lblCBL"
        Me.lblCBL.Size = New System.Drawing.Size(116, 26)
        Me.lblCBL.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(42, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Conductor"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(120, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(171, 15)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Calculated Breaking Load (kN)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSpanIncrement)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtEndSpan)
        Me.GroupBox1.Controls.Add(Me.txtStartSpan)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(253, 381)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 126)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Span Range"
        '
        'txtSpanIncrement
        '
        Me.txtSpanIncrement.Location = New System.Drawing.Point(149, 88)
        Me.txtSpanIncrement.Name = "txtSpanIncrement"
        Me.txtSpanIncrement.Size = New System.Drawing.Size(100, 23)
        Me.txtSpanIncrement.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(44, 94)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 15)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Increment (m)"
        '
        'txtEndSpan
        '
        Me.txtEndSpan.Location = New System.Drawing.Point(149, 59)
        Me.txtEndSpan.Name = "txtEndSpan"
        Me.txtEndSpan.Size = New System.Drawing.Size(100, 23)
        Me.txtEndSpan.TabIndex = 3
        '
        'txtStartSpan
        '
        Me.txtStartSpan.Location = New System.Drawing.Point(149, 29)
        Me.txtStartSpan.Name = "txtStartSpan"
        Me.txtStartSpan.Size = New System.Drawing.Size(100, 23)
        Me.txtStartSpan.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(42, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 15)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "End Value (m)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(42, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Start Value (m)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtTemperatureIncrement)
        Me.GroupBox3.Controls.Add(Me.lblTempInc)
        Me.GroupBox3.Controls.Add(Me.txtEndTemperature)
        Me.GroupBox3.Controls.Add(Me.txtStartTemperature)
        Me.GroupBox3.Controls.Add(Me.lblTempEnd)
        Me.GroupBox3.Controls.Add(Me.lbltempStart)
        Me.GroupBox3.Location = New System.Drawing.Point(581, 381)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(294, 126)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Temperature Range"
        '
        'txtTemperatureIncrement
        '
        Me.txtTemperatureIncrement.Location = New System.Drawing.Point(129, 88)
        Me.txtTemperatureIncrement.Name = "txtTemperatureIncrement"
        Me.txtTemperatureIncrement.Size = New System.Drawing.Size(100, 23)
        Me.txtTemperatureIncrement.TabIndex = 7
        '
        'lblTempInc
        '
        Me.lblTempInc.AutoSize = True
        Me.lblTempInc.Location = New System.Drawing.Point(32, 94)
        Me.lblTempInc.Name = "lblTempInc"
        Me.lblTempInc.Size = New System.Drawing.Size(62, 15)
        Me.lblTempInc.TabIndex = 6
        Me.lblTempInc.Text = "Increment"
        '
        'txtEndTemperature
        '
        Me.txtEndTemperature.Location = New System.Drawing.Point(129, 59)
        Me.txtEndTemperature.Name = "txtEndTemperature"
        Me.txtEndTemperature.Size = New System.Drawing.Size(100, 23)
        Me.txtEndTemperature.TabIndex = 5
        '
        'txtStartTemperature
        '
        Me.txtStartTemperature.Location = New System.Drawing.Point(129, 29)
        Me.txtStartTemperature.Name = "txtStartTemperature"
        Me.txtStartTemperature.Size = New System.Drawing.Size(100, 23)
        Me.txtStartTemperature.TabIndex = 4
        '
        'lblTempEnd
        '
        Me.lblTempEnd.AutoSize = True
        Me.lblTempEnd.Location = New System.Drawing.Point(32, 62)
        Me.lblTempEnd.Name = "lblTempEnd"
        Me.lblTempEnd.Size = New System.Drawing.Size(60, 15)
        Me.lblTempEnd.TabIndex = 3
        Me.lblTempEnd.Text = "End Value"
        '
        'lbltempStart
        '
        Me.lbltempStart.AutoSize = True
        Me.lbltempStart.Location = New System.Drawing.Point(32, 32)
        Me.lbltempStart.Name = "lbltempStart"
        Me.lbltempStart.Size = New System.Drawing.Size(66, 15)
        Me.lbltempStart.TabIndex = 2
        Me.lbltempStart.Text = "Start Value"
        '
        'dgSags
        '
        Me.dgSags.AllowUserToAddRows = False
        Me.dgSags.AllowUserToDeleteRows = False
        Me.dgSags.AllowUserToOrderColumns = True
        Me.dgSags.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSags.Location = New System.Drawing.Point(14, 523)
        Me.dgSags.Name = "dgSags"
        Me.dgSags.ReadOnly = True
        Me.dgSags.Size = New System.Drawing.Size(1178, 268)
        Me.dgSags.TabIndex = 28
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'btnCalculate
        '
        Me.btnCalculate.AutoSize = True
        Me.btnCalculate.Image = My.Resources.Resources.Ok2_48
        Me.btnCalculate.Location = New System.Drawing.Point(1001, 797)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(98, 57)
        Me.btnCalculate.TabIndex = 29
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Cancel
        Me.btnOK.Location = New System.Drawing.Point(1105, 797)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(87, 57)
        Me.btnOK.TabIndex = 25
        Me.btnOK.Text = "Close"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.Image = My.Resources.Resources.Print1
        Me.btnPrint.Location = New System.Drawing.Point(12, 797)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(98, 57)
        Me.btnPrint.TabIndex = 31
        Me.btnPrint.Text = "Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.StringingTables3
        Me.PictureBox1.Location = New System.Drawing.Point(12, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 47)
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsPrint, Me.tsCalculate, Me.tsClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1206, 39)
        Me.ToolStrip1.TabIndex = 33
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsPrint
        '
        Me.tsPrint.Image = My.Resources.Resources.Print1
        Me.tsPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsPrint.Name = "tsPrint"
        Me.tsPrint.Size = New System.Drawing.Size(68, 36)
        Me.tsPrint.Text = "Print"
        '
        'tsCalculate
        '
        Me.tsCalculate.Image = My.Resources.Resources.Ok2_48
        Me.tsCalculate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsCalculate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsCalculate.Name = "tsCalculate"
        Me.tsCalculate.Size = New System.Drawing.Size(92, 36)
        Me.tsCalculate.Text = "Calculate"
        '
        'tsClose
        '
        Me.tsClose.Image = My.Resources.Resources.Cancel
        Me.tsClose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsClose.Name = "tsClose"
        Me.tsClose.Size = New System.Drawing.Size(72, 36)
        Me.tsClose.Text = "Close"
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(147, 37)
        Me.cmbGroup.MaxDropDownItems = 12
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(447, 23)
        Me.cmbGroup.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(55, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Group"
        '
        'frmStringingTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1206, 861)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.dgSags)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStringingTable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stringing Table"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgSags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMES As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStringing As System.Windows.Forms.TextBox
    Friend WithEvents txtSTemperature As System.Windows.Forms.TextBox
    Friend WithEvents lblStartTension As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTempEveryday As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbConductor As System.Windows.Forms.ComboBox
    Friend WithEvents lblCBL As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEndSpan As System.Windows.Forms.TextBox
    Friend WithEvents txtStartSpan As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEndTemperature As System.Windows.Forms.TextBox
    Friend WithEvents txtStartTemperature As System.Windows.Forms.TextBox
    Friend WithEvents lblTempEnd As System.Windows.Forms.Label
    Friend WithEvents lbltempStart As System.Windows.Forms.Label
    Friend WithEvents dgSags As System.Windows.Forms.DataGridView
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSpanIncrement As System.Windows.Forms.TextBox
    Friend WithEvents txtTemperatureIncrement As System.Windows.Forms.TextBox
    Friend WithEvents lblTempInc As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents pDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents pageSet As System.Windows.Forms.PageSetupDialog
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsCalculate As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTensionSagBlowout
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTensionSagBlowout))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbConductor = New System.Windows.Forms.ComboBox()
        Me.lblCBL = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtMES = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtStringing = New System.Windows.Forms.TextBox()
        Me.txtSTemperature = New System.Windows.Forms.TextBox()
        Me.lblStartTension = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTempEveryday = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSagEveryDay = New System.Windows.Forms.Label()
        Me.txtSpan = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.dgCases = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog()
        Me.sfd1 = New System.Windows.Forms.SaveFileDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnOpenLoadcase = New System.Windows.Forms.Button()
        Me.btnSaveLoadcase = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.pDoc = New System.Drawing.Printing.PrintDocument()
        Me.pageSet = New System.Windows.Forms.PageSetupDialog()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgCases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.GroupBox4.Location = New System.Drawing.Point(134, 79)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(533, 137)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Conductor"
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(124, 26)
        Me.cmbGroup.MaxDropDownItems = 12
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(382, 23)
        Me.cmbGroup.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Group"
        '
        'cmbConductor
        '
        Me.cmbConductor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConductor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbConductor.FormattingEnabled = True
        Me.cmbConductor.Location = New System.Drawing.Point(124, 59)
        Me.cmbConductor.MaxDropDownItems = 12
        Me.cmbConductor.Name = "cmbConductor"
        Me.cmbConductor.Size = New System.Drawing.Size(382, 23)
        Me.cmbConductor.TabIndex = 0
        '
        'lblCBL
        '
        Me.lblCBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCBL.Location = New System.Drawing.Point(251, 95)
        Me.lblCBL.Name = "lblCBL"
        Me.lblCBL.Size = New System.Drawing.Size(100, 23)
        Me.lblCBL.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Conductor"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(47, 95)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(171, 15)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Calculated Breaking Load (kN)"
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
        Me.GroupBox2.Location = New System.Drawing.Point(134, 222)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(533, 150)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Everyday Conditions"
        '
        'txtMES
        '
        Me.txtMES.Location = New System.Drawing.Point(252, 113)
        Me.txtMES.Name = "txtMES"
        Me.txtMES.Size = New System.Drawing.Size(100, 23)
        Me.txtMES.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(118, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "MES (m)"
        '
        'txtStringing
        '
        Me.txtStringing.Location = New System.Drawing.Point(252, 49)
        Me.txtStringing.Name = "txtStringing"
        Me.txtStringing.Size = New System.Drawing.Size(100, 23)
        Me.txtStringing.TabIndex = 2
        '
        'txtSTemperature
        '
        Me.txtSTemperature.Location = New System.Drawing.Point(252, 19)
        Me.txtSTemperature.Name = "txtSTemperature"
        Me.txtSTemperature.Size = New System.Drawing.Size(103, 23)
        Me.txtSTemperature.TabIndex = 1
        '
        'lblStartTension
        '
        Me.lblStartTension.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStartTension.Location = New System.Drawing.Point(252, 79)
        Me.lblStartTension.Name = "lblStartTension"
        Me.lblStartTension.Size = New System.Drawing.Size(100, 23)
        Me.lblStartTension.TabIndex = 20
        Me.lblStartTension.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(115, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Tension (%CBL)"
        '
        'lblTempEveryday
        '
        Me.lblTempEveryday.AutoSize = True
        Me.lblTempEveryday.Location = New System.Drawing.Point(115, 22)
        Me.lblTempEveryday.Name = "lblTempEveryday"
        Me.lblTempEveryday.Size = New System.Drawing.Size(75, 15)
        Me.lblTempEveryday.TabIndex = 0
        Me.lblTempEveryday.Text = "Temperature"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(115, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Tension (kN)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSagEveryDay)
        Me.GroupBox1.Controls.Add(Me.txtSpan)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(134, 378)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(533, 91)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Span Detail"
        '
        'lblSagEveryDay
        '
        Me.lblSagEveryDay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSagEveryDay.Location = New System.Drawing.Point(254, 51)
        Me.lblSagEveryDay.Name = "lblSagEveryDay"
        Me.lblSagEveryDay.Size = New System.Drawing.Size(100, 23)
        Me.lblSagEveryDay.TabIndex = 20
        '
        'txtSpan
        '
        Me.txtSpan.Location = New System.Drawing.Point(255, 19)
        Me.txtSpan.Name = "txtSpan"
        Me.txtSpan.Size = New System.Drawing.Size(100, 23)
        Me.txtSpan.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(121, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 15)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Sag at Everyday (m)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(121, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Span (m)"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'dgCases
        '
        Me.dgCases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.dgCases.Location = New System.Drawing.Point(32, 486)
        Me.dgCases.Name = "dgCases"
        Me.dgCases.Size = New System.Drawing.Size(748, 203)
        Me.dgCases.TabIndex = 5
        '
        'Column7
        '
        Me.Column7.HeaderText = "Loadcase"
        Me.Column7.Name = "Column7"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Temperature"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Wind (Pa)"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column3.HeaderText = "Tension (kN)"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Gainsboro
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column4.HeaderText = "Tension (%CBL)"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gainsboro
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column5.HeaderText = "Sag (m)"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Gainsboro
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.HeaderText = "Blowout (m)"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.TensionsSagsBlowoutCalculation21
        Me.PictureBox1.Location = New System.Drawing.Point(334, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(132, 70)
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        'btnOpenLoadcase
        '
        Me.btnOpenLoadcase.AutoSize = True
        Me.btnOpenLoadcase.Image = My.Resources.Resources.ImportLoadcase
        Me.btnOpenLoadcase.Location = New System.Drawing.Point(32, 708)
        Me.btnOpenLoadcase.Name = "btnOpenLoadcase"
        Me.btnOpenLoadcase.Size = New System.Drawing.Size(116, 55)
        Me.btnOpenLoadcase.TabIndex = 6
        Me.btnOpenLoadcase.Text = "Open Loadcase Set"
        Me.btnOpenLoadcase.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOpenLoadcase.UseVisualStyleBackColor = True
        '
        'btnSaveLoadcase
        '
        Me.btnSaveLoadcase.AutoSize = True
        Me.btnSaveLoadcase.Image = My.Resources.Resources.SaveLoadcase
        Me.btnSaveLoadcase.Location = New System.Drawing.Point(154, 708)
        Me.btnSaveLoadcase.Name = "btnSaveLoadcase"
        Me.btnSaveLoadcase.Size = New System.Drawing.Size(138, 55)
        Me.btnSaveLoadcase.TabIndex = 9
        Me.btnSaveLoadcase.Text = "Save as Loadcase Set"
        Me.btnSaveLoadcase.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSaveLoadcase.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Cancel
        Me.btnOK.Location = New System.Drawing.Point(705, 708)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 57)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "Close"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCalculate
        '
        Me.btnCalculate.AutoSize = True
        Me.btnCalculate.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.Image = My.Resources.Resources.Ok2_48
        Me.btnCalculate.Location = New System.Drawing.Point(611, 708)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 57)
        Me.btnCalculate.TabIndex = 7
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.Image = My.Resources.Resources.Print1
        Me.btnPrint.Location = New System.Drawing.Point(368, 702)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(98, 57)
        Me.btnPrint.TabIndex = 32
        Me.btnPrint.Text = "Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmTensionSagBlowout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 795)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnOpenLoadcase)
        Me.Controls.Add(Me.btnSaveLoadcase)
        Me.Controls.Add(Me.dgCases)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTensionSagBlowout"
        Me.Text = "Calculate Tension,Sag & Blowout"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgCases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbConductor As System.Windows.Forms.ComboBox
    Friend WithEvents lblCBL As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMES As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtStringing As System.Windows.Forms.TextBox
    Friend WithEvents txtSTemperature As System.Windows.Forms.TextBox
    Friend WithEvents lblStartTension As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTempEveryday As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSpan As System.Windows.Forms.TextBox
    Friend WithEvents lblSagEveryDay As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents dgCases As System.Windows.Forms.DataGridView
    Friend WithEvents btnSaveLoadcase As System.Windows.Forms.Button
    Friend WithEvents btnOpenLoadcase As System.Windows.Forms.Button
    Friend WithEvents ofd1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfd1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents pDoc As Printing.PrintDocument
    Friend WithEvents pageSet As PageSetupDialog
    Friend WithEvents cmbGroup As ComboBox
    Friend WithEvents Label1 As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTensionCalculator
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbConductor = New System.Windows.Forms.ComboBox()
        Me.lblCBL = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblEveryDaySag = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtStringing = New System.Windows.Forms.TextBox()
        Me.txtSTemperature = New System.Windows.Forms.TextBox()
        Me.lblStartTension = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTempEveryday = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtMES = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtStartWind = New System.Windows.Forms.TextBox()
        Me.txtFTemperature = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTempFinal = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblFinalBlowout = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblFinalSag = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblResultStringing = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblResultTension = New System.Windows.Forms.Label()
        Me.epTensionRelax = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.epTensionRelax, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox4.Location = New System.Drawing.Point(9, 79)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(533, 121)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Conductor"
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(124, 20)
        Me.cmbGroup.MaxDropDownItems = 12
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(382, 23)
        Me.cmbGroup.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Group"
        '
        'cmbConductor
        '
        Me.cmbConductor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConductor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbConductor.FormattingEnabled = True
        Me.cmbConductor.Location = New System.Drawing.Point(124, 54)
        Me.cmbConductor.MaxDropDownItems = 12
        Me.cmbConductor.Name = "cmbConductor"
        Me.cmbConductor.Size = New System.Drawing.Size(382, 23)
        Me.cmbConductor.TabIndex = 4
        '
        'lblCBL
        '
        Me.lblCBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCBL.Location = New System.Drawing.Point(255, 90)
        Me.lblCBL.Name = "lblCBL"
        Me.lblCBL.Size = New System.Drawing.Size(100, 23)
        Me.lblCBL.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Conductor"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(51, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(171, 15)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Calculated Breaking Load (kN)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblEveryDaySag)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtStringing)
        Me.GroupBox2.Controls.Add(Me.txtSTemperature)
        Me.GroupBox2.Controls.Add(Me.lblStartTension)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblTempEveryday)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 206)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(533, 145)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Everyday Conditions"
        '
        'lblEveryDaySag
        '
        Me.lblEveryDaySag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEveryDaySag.Location = New System.Drawing.Point(252, 112)
        Me.lblEveryDaySag.Name = "lblEveryDaySag"
        Me.lblEveryDaySag.Size = New System.Drawing.Size(100, 23)
        Me.lblEveryDaySag.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(115, 113)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 15)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Sag (m)"
        '
        'txtStringing
        '
        Me.txtStringing.Location = New System.Drawing.Point(252, 49)
        Me.txtStringing.Name = "txtStringing"
        Me.txtStringing.Size = New System.Drawing.Size(100, 23)
        Me.txtStringing.TabIndex = 6
        '
        'txtSTemperature
        '
        Me.txtSTemperature.Location = New System.Drawing.Point(252, 19)
        Me.txtSTemperature.Name = "txtSTemperature"
        Me.txtSTemperature.Size = New System.Drawing.Size(103, 23)
        Me.txtSTemperature.TabIndex = 2
        '
        'lblStartTension
        '
        Me.lblStartTension.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStartTension.Location = New System.Drawing.Point(252, 79)
        Me.lblStartTension.Name = "lblStartTension"
        Me.lblStartTension.Size = New System.Drawing.Size(100, 23)
        Me.lblStartTension.TabIndex = 2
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
        Me.lblTempEveryday.Location = New System.Drawing.Point(115, 16)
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
        'btnCalculate
        '
        Me.btnCalculate.AutoSize = True
        Me.btnCalculate.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.Image = Global.ZalvaRel.My.Resources.Resources.Ok2_48
        Me.btnCalculate.Location = New System.Drawing.Point(369, 622)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 57)
        Me.btnCalculate.TabIndex = 9
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtMES)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtStartWind)
        Me.GroupBox1.Controls.Add(Me.txtFTemperature)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lblTempFinal)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 357)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(533, 102)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Final Conditions"
        '
        'txtMES
        '
        Me.txtMES.Location = New System.Drawing.Point(252, 70)
        Me.txtMES.Name = "txtMES"
        Me.txtMES.Size = New System.Drawing.Size(100, 23)
        Me.txtMES.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(115, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Mean Effective Span (m)"
        '
        'txtStartWind
        '
        Me.txtStartWind.Location = New System.Drawing.Point(252, 43)
        Me.txtStartWind.Name = "txtStartWind"
        Me.txtStartWind.Size = New System.Drawing.Size(100, 23)
        Me.txtStartWind.TabIndex = 6
        '
        'txtFTemperature
        '
        Me.txtFTemperature.Location = New System.Drawing.Point(252, 16)
        Me.txtFTemperature.Name = "txtFTemperature"
        Me.txtFTemperature.Size = New System.Drawing.Size(100, 23)
        Me.txtFTemperature.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(115, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Wind (Pa)"
        '
        'lblTempFinal
        '
        Me.lblTempFinal.AutoSize = True
        Me.lblTempFinal.Location = New System.Drawing.Point(115, 16)
        Me.lblTempFinal.Name = "lblTempFinal"
        Me.lblTempFinal.Size = New System.Drawing.Size(75, 15)
        Me.lblTempFinal.TabIndex = 1
        Me.lblTempFinal.Text = "Temperature"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(118, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 15)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Tension (kN)"
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = Global.ZalvaRel.My.Resources.Resources.Cancel
        Me.btnOK.Location = New System.Drawing.Point(467, 622)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 57)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "Close"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblFinalBlowout)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblFinalSag)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.lblResultStringing)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.lblResultTension)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 465)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(533, 151)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Results"
        '
        'lblFinalBlowout
        '
        Me.lblFinalBlowout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFinalBlowout.Location = New System.Drawing.Point(255, 120)
        Me.lblFinalBlowout.Name = "lblFinalBlowout"
        Me.lblFinalBlowout.Size = New System.Drawing.Size(100, 23)
        Me.lblFinalBlowout.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(115, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 15)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Blowout (m)"
        '
        'lblFinalSag
        '
        Me.lblFinalSag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFinalSag.Location = New System.Drawing.Point(255, 84)
        Me.lblFinalSag.Name = "lblFinalSag"
        Me.lblFinalSag.Size = New System.Drawing.Size(100, 23)
        Me.lblFinalSag.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(118, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Sag (m)"
        '
        'lblResultStringing
        '
        Me.lblResultStringing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResultStringing.Location = New System.Drawing.Point(255, 51)
        Me.lblResultStringing.Name = "lblResultStringing"
        Me.lblResultStringing.Size = New System.Drawing.Size(100, 23)
        Me.lblResultStringing.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(118, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 15)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Tension (%CBL)"
        '
        'lblResultTension
        '
        Me.lblResultTension.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResultTension.Location = New System.Drawing.Point(255, 19)
        Me.lblResultTension.Name = "lblResultTension"
        Me.lblResultTension.Size = New System.Drawing.Size(100, 23)
        Me.lblResultTension.TabIndex = 10
        '
        'epTensionRelax
        '
        Me.epTensionRelax.ContainerControl = Me
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ZalvaRel.My.Resources.Resources.TensionFromEverydayCapture2
        Me.PictureBox1.Location = New System.Drawing.Point(217, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(121, 66)
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'frmTensionCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 687)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmTensionCalculator"
        Me.Text = "Calculate Conductor Tension from Everyday Conditions"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.epTensionRelax, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblStartTension As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTempEveryday As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMES As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStartWind As System.Windows.Forms.TextBox
    Friend WithEvents txtFTemperature As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTempFinal As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtStringing As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblResultStringing As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblResultTension As System.Windows.Forms.Label
    Friend WithEvents epTensionRelax As System.Windows.Forms.ErrorProvider
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblEveryDaySag As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblFinalBlowout As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblFinalSag As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSTemperature As System.Windows.Forms.TextBox
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculateCBL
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
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtMES = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtStartTension = New System.Windows.Forms.TextBox()
        Me.txtStartWind = New System.Windows.Forms.TextBox()
        Me.txtStartTemperature = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTempFinal = New System.Windows.Forms.Label()
        Me.lblCBL = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbConductor = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblResultTEnsionCBL = New System.Windows.Forms.Label()
        Me.txtFinalTemperature = New System.Windows.Forms.TextBox()
        Me.lblResultTension = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblTempEveryday = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.epTensionRelax = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epTensionRelax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.Cancel
        Me.btnOK.Location = New System.Drawing.Point(470, 506)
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
        Me.btnCalculate.Location = New System.Drawing.Point(373, 506)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 57)
        Me.btnCalculate.TabIndex = 7
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtMES)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtStartTension)
        Me.GroupBox1.Controls.Add(Me.txtStartWind)
        Me.GroupBox1.Controls.Add(Me.txtStartTemperature)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lblTempFinal)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 233)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(533, 128)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Final Conditions"
        '
        'txtMES
        '
        Me.txtMES.Location = New System.Drawing.Point(258, 98)
        Me.txtMES.Name = "txtMES"
        Me.txtMES.Size = New System.Drawing.Size(100, 23)
        Me.txtMES.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(115, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Mean Effective Span (m)"
        '
        'txtStartTension
        '
        Me.txtStartTension.Location = New System.Drawing.Point(258, 70)
        Me.txtStartTension.Name = "txtStartTension"
        Me.txtStartTension.Size = New System.Drawing.Size(100, 23)
        Me.txtStartTension.TabIndex = 4
        '
        'txtStartWind
        '
        Me.txtStartWind.Location = New System.Drawing.Point(258, 43)
        Me.txtStartWind.Name = "txtStartWind"
        Me.txtStartWind.Size = New System.Drawing.Size(100, 23)
        Me.txtStartWind.TabIndex = 3
        '
        'txtStartTemperature
        '
        Me.txtStartTemperature.Location = New System.Drawing.Point(258, 16)
        Me.txtStartTemperature.Name = "txtStartTemperature"
        Me.txtStartTemperature.Size = New System.Drawing.Size(100, 23)
        Me.txtStartTemperature.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(115, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 15)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Tension (kN)"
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
        'lblCBL
        '
        Me.lblCBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCBL.Location = New System.Drawing.Point(258, 111)
        Me.lblCBL.Name = "lblCBL"
        Me.lblCBL.Size = New System.Drawing.Size(100, 23)
        Me.lblCBL.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(78, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(171, 15)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Calculated Breaking Load (kN)"
        '
        'cmbConductor
        '
        Me.cmbConductor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConductor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbConductor.FormattingEnabled = True
        Me.cmbConductor.Location = New System.Drawing.Point(118, 66)
        Me.cmbConductor.MaxDropDownItems = 12
        Me.cmbConductor.Name = "cmbConductor"
        Me.cmbConductor.Size = New System.Drawing.Size(392, 23)
        Me.cmbConductor.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Conductor"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblResultTEnsionCBL)
        Me.GroupBox2.Controls.Add(Me.txtFinalTemperature)
        Me.GroupBox2.Controls.Add(Me.lblResultTension)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblTempEveryday)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 367)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(533, 119)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Everyday Conditions"
        '
        'lblResultTEnsionCBL
        '
        Me.lblResultTEnsionCBL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResultTEnsionCBL.Location = New System.Drawing.Point(255, 84)
        Me.lblResultTEnsionCBL.Name = "lblResultTEnsionCBL"
        Me.lblResultTEnsionCBL.Size = New System.Drawing.Size(100, 23)
        Me.lblResultTEnsionCBL.TabIndex = 3
        Me.lblResultTEnsionCBL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFinalTemperature
        '
        Me.txtFinalTemperature.Location = New System.Drawing.Point(255, 13)
        Me.txtFinalTemperature.Name = "txtFinalTemperature"
        Me.txtFinalTemperature.Size = New System.Drawing.Size(100, 23)
        Me.txtFinalTemperature.TabIndex = 6
        Me.txtFinalTemperature.Text = "15"
        '
        'lblResultTension
        '
        Me.lblResultTension.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResultTension.Location = New System.Drawing.Point(255, 47)
        Me.lblResultTension.Name = "lblResultTension"
        Me.lblResultTension.Size = New System.Drawing.Size(100, 23)
        Me.lblResultTension.TabIndex = 2
        Me.lblResultTension.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(115, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Tension (%CBL)"
        '
        'lblTempEveryday
        '
        Me.lblTempEveryday.AutoSize = True
        Me.lblTempEveryday.Location = New System.Drawing.Point(114, 16)
        Me.lblTempEveryday.Name = "lblTempEveryday"
        Me.lblTempEveryday.Size = New System.Drawing.Size(75, 15)
        Me.lblTempEveryday.TabIndex = 0
        Me.lblTempEveryday.Text = "Temperature"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(115, 52)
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
        Me.GroupBox4.Location = New System.Drawing.Point(12, 80)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(533, 147)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Conductor"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.EverydayTensionFromConditions
        Me.PictureBox1.Location = New System.Drawing.Point(232, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 64)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'epTensionRelax
        '
        Me.epTensionRelax.ContainerControl = Me
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(117, 25)
        Me.cmbGroup.MaxDropDownItems = 12
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(393, 23)
        Me.cmbGroup.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Group"
        '
        'frmCalculateCBL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 572)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCalculateCBL"
        Me.Text = "Calculate Everyday Tension from final conditions"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epTensionRelax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMES As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStartTension As System.Windows.Forms.TextBox
    Friend WithEvents txtStartWind As System.Windows.Forms.TextBox
    Friend WithEvents txtStartTemperature As System.Windows.Forms.TextBox
    Friend WithEvents cmbConductor As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTempFinal As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFinalTemperature As System.Windows.Forms.TextBox
    Friend WithEvents lblTempEveryday As System.Windows.Forms.Label
    Friend WithEvents lblResultTEnsionCBL As System.Windows.Forms.Label
    Friend WithEvents lblResultTension As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCBL As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents epTensionRelax As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMES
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.dgSpans = New System.Windows.Forms.DataGridView()
        Me.colSpan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudDecimalPoints = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblMES = New System.Windows.Forms.Label()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSpans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDecimalPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ZalvaRel.My.Resources.Resources.MESCapture4
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(121, 66)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'dgSpans
        '
        Me.dgSpans.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSpans.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSpan})
        Me.dgSpans.Location = New System.Drawing.Point(12, 90)
        Me.dgSpans.Name = "dgSpans"
        Me.dgSpans.Size = New System.Drawing.Size(220, 260)
        Me.dgSpans.TabIndex = 1
        '
        'colSpan
        '
        Me.colSpan.HeaderText = "Span (m)"
        Me.colSpan.Name = "colSpan"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(250, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Decimal Places"
        '
        'nudDecimalPoints
        '
        Me.nudDecimalPoints.Location = New System.Drawing.Point(250, 110)
        Me.nudDecimalPoints.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudDecimalPoints.Name = "nudDecimalPoints"
        Me.nudDecimalPoints.Size = New System.Drawing.Size(60, 23)
        Me.nudDecimalPoints.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(250, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Mean Effective Span (m)"
        '
        'lblMES
        '
        Me.lblMES.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMES.Location = New System.Drawing.Point(250, 170)
        Me.lblMES.Name = "lblMES"
        Me.lblMES.Size = New System.Drawing.Size(100, 23)
        Me.lblMES.TabIndex = 5
        Me.lblMES.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCalculate
        '
        Me.btnCalculate.AutoSize = True
        Me.btnCalculate.Image = Global.ZalvaRel.My.Resources.Resources.Ok2_48
        Me.btnCalculate.Location = New System.Drawing.Point(250, 293)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 57)
        Me.btnCalculate.TabIndex = 6
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Image = Global.ZalvaRel.My.Resources.Resources.Cancel
        Me.btnOK.Location = New System.Drawing.Point(335, 293)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 57)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "Close"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmMES
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 362)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.lblMES)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nudDecimalPoints)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgSpans)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMES"
        Me.Text = "MES\Equivalent Span"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSpans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDecimalPoints, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dgSpans As System.Windows.Forms.DataGridView
    Friend WithEvents colSpan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudDecimalPoints As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblMES As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class

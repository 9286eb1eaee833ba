<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicenceAgreement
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
        Me.rbCancel = New System.Windows.Forms.RadioButton
        Me.rbAccept = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'rbCancel
        '
        Me.rbCancel.AutoSize = True
        Me.rbCancel.Checked = True
        Me.rbCancel.Image = Global.ZalvaRel.My.Resources.Resources.Cancel
        Me.rbCancel.Location = New System.Drawing.Point(356, 591)
        Me.rbCancel.Name = "rbCancel"
        Me.rbCancel.Size = New System.Drawing.Size(229, 51)
        Me.rbCancel.TabIndex = 1
        Me.rbCancel.TabStop = True
        Me.rbCancel.Text = "I do not accpet the licence conditions"
        Me.rbCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbCancel.UseVisualStyleBackColor = True
        '
        'rbAccept
        '
        Me.rbAccept.AutoSize = True
        Me.rbAccept.Image = Global.ZalvaRel.My.Resources.Resources.Ok2_48
        Me.rbAccept.Location = New System.Drawing.Point(13, 591)
        Me.rbAccept.Name = "rbAccept"
        Me.rbAccept.Size = New System.Drawing.Size(272, 51)
        Me.rbAccept.TabIndex = 0
        Me.rbAccept.Text = "I have read and accept the licence conditions"
        Me.rbAccept.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbAccept.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(498, 648)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 27)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Done"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(13, 12)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(572, 563)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.Text = ""
        '
        'frmLicenceAgreement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(598, 677)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.rbCancel)
        Me.Controls.Add(Me.rbAccept)
        Me.Font = New System.Drawing.Font("Calibri", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmLicenceAgreement"
        Me.Text = "Licence Agreement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbAccept As System.Windows.Forms.RadioButton
    Friend WithEvents rbCancel As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
End Class

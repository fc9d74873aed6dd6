<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetupCivilStatusDialog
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
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Cancel_Button = New System.Windows.Forms.Button()
    Me.ResetValuesButton = New System.Windows.Forms.Button()
    Me.SetValueButton = New System.Windows.Forms.Button()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.ValueTextBox = New System.Windows.Forms.TextBox()
    Me.ListBox2 = New System.Windows.Forms.ListBox()
    Me.ListBox1 = New System.Windows.Forms.ListBox()
    Me.SuspendLayout()
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
    Me.Label4.Location = New System.Drawing.Point(28, 24)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(104, 24)
    Me.Label4.TabIndex = 37
    Me.Label4.Text = "Civil Status:"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
    Me.Label5.Location = New System.Drawing.Point(271, 24)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(171, 24)
    Me.Label5.TabIndex = 36
    Me.Label5.Text = "Your Excel Values:"
    '
    'Cancel_Button
    '
    Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel_Button.Location = New System.Drawing.Point(386, 311)
    Me.Cancel_Button.Name = "Cancel_Button"
    Me.Cancel_Button.Size = New System.Drawing.Size(81, 27)
    Me.Cancel_Button.TabIndex = 29
    Me.Cancel_Button.Text = "Close"
    '
    'ResetValuesButton
    '
    Me.ResetValuesButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ResetValuesButton.Location = New System.Drawing.Point(32, 311)
    Me.ResetValuesButton.Name = "ResetValuesButton"
    Me.ResetValuesButton.Size = New System.Drawing.Size(104, 27)
    Me.ResetValuesButton.TabIndex = 35
    Me.ResetValuesButton.Text = "&Reset Values"
    Me.ResetValuesButton.UseVisualStyleBackColor = True
    '
    'SetValueButton
    '
    Me.SetValueButton.Location = New System.Drawing.Point(367, 259)
    Me.SetValueButton.Name = "SetValueButton"
    Me.SetValueButton.Size = New System.Drawing.Size(100, 27)
    Me.SetValueButton.TabIndex = 34
    Me.SetValueButton.Text = "&Set Value As"
    Me.SetValueButton.UseVisualStyleBackColor = True
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(235, 122)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(27, 29)
    Me.Label3.TabIndex = 33
    Me.Label3.Text = "="
    '
    'ValueTextBox
    '
    Me.ValueTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ValueTextBox.Location = New System.Drawing.Point(275, 229)
    Me.ValueTextBox.Name = "ValueTextBox"
    Me.ValueTextBox.Size = New System.Drawing.Size(192, 24)
    Me.ValueTextBox.TabIndex = 32
    '
    'ListBox2
    '
    Me.ListBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ListBox2.FormattingEnabled = True
    Me.ListBox2.ItemHeight = 18
    Me.ListBox2.Location = New System.Drawing.Point(275, 65)
    Me.ListBox2.Name = "ListBox2"
    Me.ListBox2.Size = New System.Drawing.Size(192, 148)
    Me.ListBox2.TabIndex = 31
    '
    'ListBox1
    '
    Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ListBox1.FormattingEnabled = True
    Me.ListBox1.ItemHeight = 18
    Me.ListBox1.Location = New System.Drawing.Point(32, 65)
    Me.ListBox1.Name = "ListBox1"
    Me.ListBox1.Size = New System.Drawing.Size(187, 148)
    Me.ListBox1.TabIndex = 30
    '
    'SetupCivilStatusDialog
    '
    Me.AcceptButton = Me.SetValueButton
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.Cancel_Button
    Me.ClientSize = New System.Drawing.Size(494, 363)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Cancel_Button)
    Me.Controls.Add(Me.ResetValuesButton)
    Me.Controls.Add(Me.SetValueButton)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.ValueTextBox)
    Me.Controls.Add(Me.ListBox2)
    Me.Controls.Add(Me.ListBox1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "SetupCivilStatusDialog"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "SetupCivilStatus"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Cancel_Button As System.Windows.Forms.Button
  Friend WithEvents ResetValuesButton As System.Windows.Forms.Button
  Friend WithEvents SetValueButton As System.Windows.Forms.Button
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents ValueTextBox As System.Windows.Forms.TextBox
  Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
  Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class

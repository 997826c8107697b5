<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FindReplace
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FindText = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ReplaceText = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButtonUp = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDown = New System.Windows.Forms.RadioButton()
        Me.btnFindNext = New System.Windows.Forms.Button()
        Me.btnReplace = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(70, 17)
        Me.Label1.Text = "Find what:"
        '
        'FindText
        '
        Me.FindText.Name = "FindText"
        Me.FindText.Location = New System.Drawing.Point(88, 12)
        Me.FindText.Size = New System.Drawing.Size(160, 20)
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Size = New System.Drawing.Size(75, 17)
        Me.Label2.Text = "Replace with:"
        '
        'ReplaceText
        '
        Me.ReplaceText.Name = "ReplaceText"
        Me.ReplaceText.Location = New System.Drawing.Point(88, 38)
        Me.ReplaceText.Size = New System.Drawing.Size(160, 20)
        '
        'CheckBox1
        '
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Location = New System.Drawing.Point(12, 70)
        Me.CheckBox1.Size = New System.Drawing.Size(100, 20)
        Me.CheckBox1.Text = "Match case"
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(115, 72)
        Me.Label3.Size = New System.Drawing.Size(55, 17)
        Me.Label3.Text = "Direction:"
        '
        'RadioButtonUp
        '
        Me.RadioButtonUp.Name = "RadioButtonUp"
        Me.RadioButtonUp.Location = New System.Drawing.Point(172, 70)
        Me.RadioButtonUp.Size = New System.Drawing.Size(42, 20)
        Me.RadioButtonUp.Text = "Up"
        '
        'RadioButtonDown
        '
        Me.RadioButtonDown.Name = "RadioButtonDown"
        Me.RadioButtonDown.Location = New System.Drawing.Point(215, 70)
        Me.RadioButtonDown.Size = New System.Drawing.Size(45, 20)
        Me.RadioButtonDown.Text = "Down"
        Me.RadioButtonDown.Checked = True
        '
        'btnFindNext
        '
        Me.btnFindNext.Name = "btnFindNext"
        Me.btnFindNext.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnFindNext.Location = New System.Drawing.Point(262, 10)
        Me.btnFindNext.Size = New System.Drawing.Size(85, 23)
        Me.btnFindNext.Text = "Find Next"
        '
        'btnReplace
        '
        Me.btnReplace.Name = "btnReplace"
        Me.btnReplace.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnReplace.Location = New System.Drawing.Point(262, 39)
        Me.btnReplace.Size = New System.Drawing.Size(85, 23)
        Me.btnReplace.Text = "Replace"
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(262, 68)
        Me.btnCancel.Size = New System.Drawing.Size(85, 23)
        Me.btnCancel.Text = "Cancel"
        '
        'FindReplace
        '
        Me.AcceptButton = Me.btnFindNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(354, 115)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FindText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ReplaceText)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RadioButtonUp)
        Me.Controls.Add(Me.RadioButtonDown)
        Me.Controls.Add(Me.btnFindNext)
        Me.Controls.Add(Me.btnReplace)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FindReplace"
        Me.ShowInTaskbar = False
        Me.Text = "Replace"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FindText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ReplaceText As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonUp As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDown As System.Windows.Forms.RadioButton
    Friend WithEvents btnFindNext As System.Windows.Forms.Button
    Friend WithEvents btnReplace As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class

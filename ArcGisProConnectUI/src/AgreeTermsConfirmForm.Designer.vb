<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AgreeTermsConfirmForm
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
        Me.QuestionLbl = New System.Windows.Forms.Label()
        Me.YesBtn = New System.Windows.Forms.Button()
        Me.NoBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'QuestionLbl
        '
        Me.QuestionLbl.Location = New System.Drawing.Point(12, 15)
        Me.QuestionLbl.Name = "QuestionLbl"
        Me.QuestionLbl.Size = New System.Drawing.Size(330, 40)
        Me.QuestionLbl.TabIndex = 0
        Me.QuestionLbl.Text = "Are you sure you do not accept the Software User Agreement?"
        '
        'YesBtn
        '
        Me.YesBtn.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.YesBtn.Location = New System.Drawing.Point(12, 65)
        Me.YesBtn.Name = "YesBtn"
        Me.YesBtn.Size = New System.Drawing.Size(102, 27)
        Me.YesBtn.TabIndex = 1
        Me.YesBtn.Text = "Yes"
        '
        'NoBtn
        '
        Me.NoBtn.DialogResult = System.Windows.Forms.DialogResult.No
        Me.NoBtn.Location = New System.Drawing.Point(240, 65)
        Me.NoBtn.Name = "NoBtn"
        Me.NoBtn.Size = New System.Drawing.Size(102, 27)
        Me.NoBtn.TabIndex = 2
        Me.NoBtn.Text = "No"
        '
        'AgreeTermsConfirmForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 104)
        Me.Controls.Add(Me.NoBtn)
        Me.Controls.Add(Me.YesBtn)
        Me.Controls.Add(Me.QuestionLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AgreeTermsConfirmForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Decline the agreement"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents YesBtn As System.Windows.Forms.Button
    Friend WithEvents NoBtn As System.Windows.Forms.Button
    Friend WithEvents QuestionLbl As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JallenexTermsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JallenexTermsForm))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.JallenexTermsRichTxtBx = New System.Windows.Forms.RichTextBox()
        Me.NotAcceptBtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(9, 533)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(102, 27)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "I Accept"
        '
        'JallenexTermsRichTxtBx
        '
        Me.JallenexTermsRichTxtBx.Location = New System.Drawing.Point(10, 19)
        Me.JallenexTermsRichTxtBx.Name = "JallenexTermsRichTxtBx"
        Me.JallenexTermsRichTxtBx.Size = New System.Drawing.Size(703, 503)
        Me.JallenexTermsRichTxtBx.TabIndex = 2
        Me.JallenexTermsRichTxtBx.Text = ""
        '
        'NotAcceptBtn
        '
        Me.NotAcceptBtn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NotAcceptBtn.Location = New System.Drawing.Point(610, 533)
        Me.NotAcceptBtn.Name = "NotAcceptBtn"
        Me.NotAcceptBtn.Size = New System.Drawing.Size(102, 27)
        Me.NotAcceptBtn.TabIndex = 3
        Me.NotAcceptBtn.Text = "I Do Not Accept"
        '
        'JallenexTermsForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 571)
        Me.Controls.Add(Me.NotAcceptBtn)
        Me.Controls.Add(Me.JallenexTermsRichTxtBx)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JallenexTermsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Jallenex International Corporation Software User Agreement"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents NotAcceptBtn As System.Windows.Forms.Button
    Public WithEvents JallenexTermsRichTxtBx As System.Windows.Forms.RichTextBox
End Class

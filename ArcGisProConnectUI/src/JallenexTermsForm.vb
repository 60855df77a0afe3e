''' <summary>
''' Shows a terms-and-conditions document in a modal dialog and reports the user's choice through
''' DialogResult, which wraps the base form's result. ShowDialog loads TermsAndConditionsFile as RTF
''' into the rich text box, sets the result to Abort, then blocks until the form closes. Accepting
''' yields Yes. Declining yields No only after a separate confirmation dialog returns Yes.
''' </summary>
Public Class JallenexTermsForm : Implements IJallenexTermsForm
    Public Property TermsAndConditionsFile As String Implements IJallenexTermsForm.TermsAndConditionsFile
    Public Shadows Property DialogResult As System.Windows.Forms.DialogResult Implements IJallenexTermsForm.DialogResult
        Get
            Return MyBase.DialogResult
        End Get
        Set(value As System.Windows.Forms.DialogResult)
            MyBase.DialogResult = value
        End Set
    End Property
    Public Shadows Sub Close() Implements IJallenexTermsForm.Close
        MyBase.Close()
    End Sub


    Public Shadows Sub ShowDialog() Implements IJallenexTermsForm.ShowDialog
        Me.JallenexTermsRichTxtBx.LoadFile(TermsAndConditionsFile, RichTextBoxStreamType.RichText)
        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        MyBase.ShowDialog()
    End Sub

    Private WithEvents ConfirmForm As New AgreeTermsConfirmForm

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub
    Private Sub NotAcceptBtn_Click(sender As Object, e As EventArgs) Handles NotAcceptBtn.Click
        Dim ConfirmForm As New AgreeTermsConfirmForm
        ' If the confirmation returns anything other than Yes, this dialog stays open so the user
        ' can still accept.
        If ConfirmForm.ShowDialog() = System.Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = System.Windows.Forms.DialogResult.No
            Me.Close()
        End If
    End Sub
End Class

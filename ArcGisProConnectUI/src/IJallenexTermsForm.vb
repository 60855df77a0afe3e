''' <summary>
''' Abstracts a modal terms dialog that holds a terms file path, a DialogResult, and show and close
''' calls.
''' </summary>
Public Interface IJallenexTermsForm

    Property TermsAndConditionsFile As String

    Property DialogResult() As System.Windows.Forms.DialogResult

    Sub Close()
    Sub ShowDialog()
End Interface

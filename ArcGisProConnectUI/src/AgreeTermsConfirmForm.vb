''' <summary>
''' Asks, through Yes and No buttons, to confirm declining terms.
''' </summary>
Public Class AgreeTermsConfirmForm
End Class

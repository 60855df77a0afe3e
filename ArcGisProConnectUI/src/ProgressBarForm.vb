''' <summary>
''' Shows a progress bar and sets the window title from resources when the form loads.
''' </summary>
Public Class ProgressBarForm
    Private Sub ProgressBarForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        SetFormTitle()
    End Sub
    ''' <summary>
    ''' The value must lie within the bar's Minimum–Maximum range, or the ProgressBar throws.
    ''' </summary>
    Public Sub ShowProgress(ByVal value As Integer)
        Progress.Value = value
    End Sub
    Private Sub SetFormTitle()
        Me.Text = My.Resources.ProgressBarFormTitle
    End Sub
End Class

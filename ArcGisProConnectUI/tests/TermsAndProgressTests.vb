''' <summary>
''' Checks what each way of leaving the terms dialog gives as DialogResult, and that the progress
''' form shows its title and value. OpenTermsSoon writes a small RTF file to a temporary path,
''' builds the form and queues the given action with RunSoon, so the action runs inside the modal
''' loop that ShowDialog starts. Declining opens a confirmation dialog that is modal in turn. It is
''' answered by a second RunSoon queued just before the click that opens it.
''' </summary>
Public Class TermsAndProgressTests
    Private Function OpenTermsSoon(whenOpen As Action(Of JallenexTermsForm)) As IJallenexTermsForm
        Dim rtf As String = IO.Path.GetTempFileName()
        ' The minimal RTF is expected to appear in the rich text box as its plain text.
        IO.File.WriteAllText(rtf, "{\rtf1\ansi Test terms of use\par}")
        Dim terms As New JallenexTermsForm With {.TermsAndConditionsFile = rtf}
        RunSoon(Sub() whenOpen(terms))
        Return terms
    End Function

    <Fact>
    Public Sub AcceptingTheTermsGivesYes()
        Dim shownText As String = Nothing
        Dim terms As IJallenexTermsForm = OpenTermsSoon(Sub(form)
                                                             shownText = form.JallenexTermsRichTxtBx.Text
                                                             form.OK_Button.PerformClick()
                                                         End Sub)

        terms.ShowDialog()

        Assert.Contains("Test terms of use", shownText)
        ' Accepting gives Yes, not OK.
        Assert.Equal(DialogResult.Yes, terms.DialogResult)
    End Sub

    <Fact>
    Public Sub DecliningCountsOnlyOnceConfirmed()
        Dim terms As IJallenexTermsForm = OpenTermsSoon(Sub(form)
                                                             RunSoon(Sub() OpenConfirmation().YesBtn.PerformClick())
                                                             form.NotAcceptBtn.PerformClick()
                                                         End Sub)
        terms.ShowDialog()
        Assert.Equal(DialogResult.No, terms.DialogResult)

        Dim stillOpen As Boolean = False
        terms = OpenTermsSoon(Sub(form)
                                  RunSoon(Sub() OpenConfirmation().NoBtn.PerformClick())
                                  form.NotAcceptBtn.PerformClick()
                                  ' Answering No in the confirmation leaves the terms dialog open.
                                  stillOpen = form.Visible
                                  ' Closed any other way.
                                  form.Close()
                              End Sub)
        terms.ShowDialog()
        Assert.True(stillOpen)
        ' Closing without accepting or confirming a decline gives Abort.
        Assert.Equal(DialogResult.Abort, terms.DialogResult)
    End Sub

    Private Function OpenConfirmation() As AgreeTermsConfirmForm
        ' If another form is on top, the cast throws and the test fails.
        Return DirectCast(TopForm(), AgreeTermsConfirmForm)
    End Function

    <Fact>
    Public Sub ProgressFormTakesItsTitleFromTheResourcesAndMovesTheBar()
        Using progress As New ProgressBarForm
            progress.Show()
            progress.ShowProgress(42)

            ' The title is expected to come from the resources.
            Assert.Equal("Jallenex for ArcGIS Pro - Please wait", progress.Text)
            Assert.Equal(42, progress.Progress.Value)
        End Using
    End Sub
End Class

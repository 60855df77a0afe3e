' Collects a user's feedback from the form, checks it, and posts it as a form-encoded body to a
' remote feedback service. The send button's click handler runs everything in order. It validates
' the inputs, maps the checked radio buttons to a request-type code and an experience label, then
' adds the system and application version info. Only a successful post closes the form, so a
' failed send leaves the entries in place for another try.
Imports System.Text
Imports ArcGis_Pro_Connect.HttpUtils
Imports System.Windows.Forms

Public Class FeedbackForm
    Public Enum ExperienceType
        ETInvalid = 0
        ETExcellent = 1
        ETGood = 2
        ETAverage = 3
        ETBelowAverage = 4
        ETPoor = 5
    End Enum
    ''' <summary>
    ''' Each member's value is the numeric type code written into the request's type field.
    ''' </summary>
    Public Enum RequestType
        RTInvalid = 0
        RTFeature = 20
        RTGeneral = 19
        RTBug = 1
    End Enum

    Private Sub FBSendBn_Click(sender As Object, e As EventArgs) Handles FBSendBn.Click
        Dim aExpCode As String
        Dim aType As Object
        Dim aWInfo As String
        Dim aVersion As String
        Dim aResp As String

        Dim aBuf As New StringBuilder
        aWInfo = "Windows XP"
        aVersion = "10.3.1.0"
        Dim osInfo As OperatingSystem = Environment.OSVersion
        aWInfo = My.Computer.Info.OSFullName
        aWInfo = aWInfo & " " & osInfo.ServicePack
        aWInfo = aWInfo & " (" & osInfo.Version.ToString() & ")"
        ' The OS name, service pack and version string are built into one label, such as a full OS
        ' name followed by its version in parentheses.
        aVersion = My.Application.Info.Version.ToString()

        If BugReportRB.Checked = False And GenFeedBackRB.Checked = False _
            And FeatureReqRB.Checked = False Then
            MsgBox(" Please select a Feedback Type ")
            Exit Sub
        End If

        If FBSummaryTxBx.Text.Length < 1 Then
            MsgBox(" Please enter the Summary information ")
            Exit Sub
        End If
        ' Line breaks are turned into spaces before the length check, so a comment made only of
        ' line breaks becomes spaces and still passes that check.
        FBCommentTx.Text = FBCommentTx.Text.Replace(vbCr, " ")
        FBCommentTx.Text = FBCommentTx.Text.Replace(vbLf, " ")
        If FBCommentTx.Text.Length < 1 Then
            MsgBox(" Please enter the Summary information ")
            Exit Sub
        End If
        If FBEmailTx.Text.Length < 1 Then
            MsgBox(" Please enter Your E-mail address ")
            Exit Sub
        End If


        If FBExcellentRB.Checked = False And FBGoodRB.Checked = False And FBAverageRB.Checked = False _
           And FBBelowAverageRB.Checked = False And FBPoorRB.Checked = False Then
            MsgBox(" Please select an Overall Experience Type ")
            Exit Sub
        End If

        ' convert feedback types to server values
        aType = RequestType.RTGeneral
        ' Validation above guarantees that one type button is checked, so the RTGeneral default
        ' only matters if the buttons change.
        If FeatureReqRB.Checked = True Then
            aType = RequestType.RTFeature
        ElseIf GenFeedBackRB.Checked = True Then
            aType = RequestType.RTGeneral
        ElseIf BugReportRB.Checked = True Then
            aType = RequestType.RTBug
        End If


        ' the feedback field expects a string value that corresponds to the user's experience 
        ' (e.g. Excellent, Good, Average, Below Average and Poor).
        aExpCode = "3-Average"
        ' The label's leading digit runs from 5 for Excellent down to 1 for Poor.
        If FBExcellentRB.Checked = True Then
            aExpCode = "5-Excellent"
        ElseIf FBGoodRB.Checked = True Then
            aExpCode = "4-Good"
        ElseIf FBAverageRB.Checked = True Then
            aExpCode = "3-Average"
        ElseIf FBBelowAverageRB.Checked = True Then
            aExpCode = "2-Below Average"
        ElseIf FBPoorRB.Checked = True Then
            aExpCode = "1-Poor"
        End If
        aBuf.Append("project=10243&type=")
        ' aType holds a boxed enum, and an enum's GetHashCode returns its underlying value, so a
        ' feature request is sent as "20" and a bug report as "1".
        aBuf.Append(aType.GetHashCode.ToString)
        aBuf.Append("&summary=")
        aBuf.Append(System.Net.WebUtility.UrlEncode(FBSummaryTxBx.Text))
        aBuf.Append("&description=")
        aBuf.Append(System.Net.WebUtility.UrlEncode(FBCommentTx.Text))
        aBuf.Append("&feedback=")
        aBuf.Append(aExpCode)
        aBuf.Append("&sysInfo=")
        aBuf.Append(aWInfo)
        aBuf.Append("&organization=")
        aBuf.Append("&version=")
        aBuf.Append(aVersion)
        aBuf.Append("&user=")
        aBuf.Append(System.Net.WebUtility.UrlEncode(FBEmailTx.Text))
        ' Update repaints the button text before the synchronous send blocks the UI thread.
        FBSendBn.Text = "Sending..."
        Update()
        Cursor = Cursors.WaitCursor
        Try
            aResp = EasyHttp.Send("http://pol.jallenex.example/pishared/feedback/feedback.php", aBuf.ToString, EasyHttp.HTTPMethod.POST, "")
            ' The form closes only when Send returns without an exception.
            Close()
        Catch ex As Exception
            ' On failure the button label is restored and the form stays open with its inputs
            ' unchanged.
            FBSendBn.Text = "Send"
            Update()
            MsgBox("We have experienced an error and your comments were not received. " & _
                   "Your feedback is very important to us. " & _
                   "Please try again or contact customer support.")
        End Try
        ' The cursor is reset after both the success path and the failure path.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Closes the form without sending anything.
    ''' </summary>
    Private Sub BFCancelBn_Click(sender As Object, e As EventArgs) Handles BFCancelBn.Click
        Close()
    End Sub
End Class

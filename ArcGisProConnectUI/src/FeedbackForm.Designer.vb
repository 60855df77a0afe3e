<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FeedbackForm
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
        Me.BugReportRB = New System.Windows.Forms.RadioButton()
        Me.GenFeedBackRB = New System.Windows.Forms.RadioButton()
        Me.FeatureReqRB = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FBSummaryTxBx = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FBCommentTx = New System.Windows.Forms.TextBox()
        Me.FBSendBn = New System.Windows.Forms.Button()
        Me.BFCancelBn = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FBExcellentRB = New System.Windows.Forms.RadioButton()
        Me.FBGoodRB = New System.Windows.Forms.RadioButton()
        Me.FBAverageRB = New System.Windows.Forms.RadioButton()
        Me.FBBelowAverageRB = New System.Windows.Forms.RadioButton()
        Me.FBPoorRB = New System.Windows.Forms.RadioButton()
        Me.OverAllRatingGroup = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FBEmailTx = New System.Windows.Forms.TextBox()
        Me.OverAllRatingGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'BugReportRB
        '
        Me.BugReportRB.AutoSize = True
        Me.BugReportRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BugReportRB.Location = New System.Drawing.Point(458, 143)
        Me.BugReportRB.Name = "BugReportRB"
        Me.BugReportRB.Size = New System.Drawing.Size(87, 19)
        Me.BugReportRB.TabIndex = 8
        Me.BugReportRB.TabStop = True
        Me.BugReportRB.Text = "Bug Report"
        Me.BugReportRB.UseVisualStyleBackColor = True
        '
        'GenFeedBackRB
        '
        Me.GenFeedBackRB.AutoSize = True
        Me.GenFeedBackRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenFeedBackRB.Location = New System.Drawing.Point(299, 143)
        Me.GenFeedBackRB.Name = "GenFeedBackRB"
        Me.GenFeedBackRB.Size = New System.Drawing.Size(126, 19)
        Me.GenFeedBackRB.TabIndex = 7
        Me.GenFeedBackRB.TabStop = True
        Me.GenFeedBackRB.Text = "General Feedback"
        Me.GenFeedBackRB.UseVisualStyleBackColor = True
        '
        'FeatureReqRB
        '
        Me.FeatureReqRB.AutoSize = True
        Me.FeatureReqRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FeatureReqRB.Location = New System.Drawing.Point(151, 143)
        Me.FeatureReqRB.Name = "FeatureReqRB"
        Me.FeatureReqRB.Size = New System.Drawing.Size(116, 19)
        Me.FeatureReqRB.TabIndex = 6
        Me.FeatureReqRB.TabStop = True
        Me.FeatureReqRB.Text = "Feature Request"
        Me.FeatureReqRB.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(22, 145)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(98, 15)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Feedback Type:*"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(19, 107)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(614, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "customersupport@jallenex.example. International customers: please contact your Pictom" & _
    "etry Representative."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(22, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(585, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "If you require assistance, US customers: please contact customer support at 1-800-" & _
    "555-0100, or email"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(56, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(537, 21)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Please use this form to provide feedback about Jallenex Desktop Add-In. We invit" & _
    "e your comments"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(66, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(513, 24)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Thank you for taking the time to give us your feedback"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 181)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 15)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Summary:*"
        '
        'FBSummaryTxBx
        '
        Me.FBSummaryTxBx.Location = New System.Drawing.Point(118, 179)
        Me.FBSummaryTxBx.MaxLength = 254
        Me.FBSummaryTxBx.Name = "FBSummaryTxBx"
        Me.FBSummaryTxBx.Size = New System.Drawing.Size(511, 20)
        Me.FBSummaryTxBx.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(115, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "254 Character Limit"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 231)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 15)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Comments:*"
        '
        'FBCommentTx
        '
        Me.FBCommentTx.Location = New System.Drawing.Point(118, 231)
        Me.FBCommentTx.Multiline = True
        Me.FBCommentTx.Name = "FBCommentTx"
        Me.FBCommentTx.Size = New System.Drawing.Size(511, 97)
        Me.FBCommentTx.TabIndex = 13
        '
        'FBSendBn
        '
        Me.FBSendBn.Location = New System.Drawing.Point(412, 440)
        Me.FBSendBn.Name = "FBSendBn"
        Me.FBSendBn.Size = New System.Drawing.Size(96, 29)
        Me.FBSendBn.TabIndex = 17
        Me.FBSendBn.Text = "Send"
        Me.FBSendBn.UseVisualStyleBackColor = True
        '
        'BFCancelBn
        '
        Me.BFCancelBn.Location = New System.Drawing.Point(530, 440)
        Me.BFCancelBn.Name = "BFCancelBn"
        Me.BFCancelBn.Size = New System.Drawing.Size(96, 29)
        Me.BFCancelBn.TabIndex = 0
        Me.BFCancelBn.Text = "Cancel"
        Me.BFCancelBn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(495, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Please take a moment to rate your overall experience with the Jallenex Desktop " & _
    "Add-In.*"
        '
        'FBExcellentRB
        '
        Me.FBExcellentRB.AutoSize = True
        Me.FBExcellentRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FBExcellentRB.Location = New System.Drawing.Point(13, 34)
        Me.FBExcellentRB.Name = "FBExcellentRB"
        Me.FBExcellentRB.Size = New System.Drawing.Size(75, 19)
        Me.FBExcellentRB.TabIndex = 1
        Me.FBExcellentRB.TabStop = True
        Me.FBExcellentRB.Text = "Excellent"
        Me.FBExcellentRB.UseVisualStyleBackColor = True
        '
        'FBGoodRB
        '
        Me.FBGoodRB.AutoSize = True
        Me.FBGoodRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FBGoodRB.Location = New System.Drawing.Point(142, 35)
        Me.FBGoodRB.Name = "FBGoodRB"
        Me.FBGoodRB.Size = New System.Drawing.Size(55, 19)
        Me.FBGoodRB.TabIndex = 2
        Me.FBGoodRB.TabStop = True
        Me.FBGoodRB.Text = "Good"
        Me.FBGoodRB.UseVisualStyleBackColor = True
        '
        'FBAverageRB
        '
        Me.FBAverageRB.AutoSize = True
        Me.FBAverageRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FBAverageRB.Location = New System.Drawing.Point(265, 34)
        Me.FBAverageRB.Name = "FBAverageRB"
        Me.FBAverageRB.Size = New System.Drawing.Size(69, 19)
        Me.FBAverageRB.TabIndex = 3
        Me.FBAverageRB.TabStop = True
        Me.FBAverageRB.Text = "Average"
        Me.FBAverageRB.UseVisualStyleBackColor = True
        '
        'FBBelowAverageRB
        '
        Me.FBBelowAverageRB.AutoSize = True
        Me.FBBelowAverageRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FBBelowAverageRB.Location = New System.Drawing.Point(390, 35)
        Me.FBBelowAverageRB.Name = "FBBelowAverageRB"
        Me.FBBelowAverageRB.Size = New System.Drawing.Size(106, 19)
        Me.FBBelowAverageRB.TabIndex = 4
        Me.FBBelowAverageRB.TabStop = True
        Me.FBBelowAverageRB.Text = "Below Average"
        Me.FBBelowAverageRB.UseVisualStyleBackColor = True
        '
        'FBPoorRB
        '
        Me.FBPoorRB.AutoSize = True
        Me.FBPoorRB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FBPoorRB.Location = New System.Drawing.Point(555, 34)
        Me.FBPoorRB.Name = "FBPoorRB"
        Me.FBPoorRB.Size = New System.Drawing.Size(51, 19)
        Me.FBPoorRB.TabIndex = 5
        Me.FBPoorRB.TabStop = True
        Me.FBPoorRB.Text = "Poor"
        Me.FBPoorRB.UseVisualStyleBackColor = True
        '
        'OverAllRatingGroup
        '
        Me.OverAllRatingGroup.Controls.Add(Me.FBPoorRB)
        Me.OverAllRatingGroup.Controls.Add(Me.FBBelowAverageRB)
        Me.OverAllRatingGroup.Controls.Add(Me.FBAverageRB)
        Me.OverAllRatingGroup.Controls.Add(Me.FBGoodRB)
        Me.OverAllRatingGroup.Controls.Add(Me.FBExcellentRB)
        Me.OverAllRatingGroup.Controls.Add(Me.Label4)
        Me.OverAllRatingGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OverAllRatingGroup.Location = New System.Drawing.Point(12, 364)
        Me.OverAllRatingGroup.Name = "OverAllRatingGroup"
        Me.OverAllRatingGroup.Size = New System.Drawing.Size(631, 70)
        Me.OverAllRatingGroup.TabIndex = 16
        Me.OverAllRatingGroup.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 343)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "E-Mail Address:*"
        '
        'FBEmailTx
        '
        Me.FBEmailTx.Location = New System.Drawing.Point(118, 340)
        Me.FBEmailTx.Name = "FBEmailTx"
        Me.FBEmailTx.Size = New System.Drawing.Size(511, 20)
        Me.FBEmailTx.TabIndex = 15
        '
        'FeedbackForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(655, 481)
        Me.Controls.Add(Me.FBEmailTx)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.OverAllRatingGroup)
        Me.Controls.Add(Me.BFCancelBn)
        Me.Controls.Add(Me.FBSendBn)
        Me.Controls.Add(Me.FBCommentTx)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FBSummaryTxBx)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BugReportRB)
        Me.Controls.Add(Me.GenFeedBackRB)
        Me.Controls.Add(Me.FeatureReqRB)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Name = "FeedbackForm"
        Me.Text = "Submit Feedback "
        Me.TopMost = False
        Me.OverAllRatingGroup.ResumeLayout(False)
        Me.OverAllRatingGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BugReportRB As System.Windows.Forms.RadioButton
    Friend WithEvents GenFeedBackRB As System.Windows.Forms.RadioButton
    Friend WithEvents FeatureReqRB As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FBSummaryTxBx As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FBCommentTx As System.Windows.Forms.TextBox
    Friend WithEvents FBSendBn As System.Windows.Forms.Button
    Friend WithEvents BFCancelBn As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FBExcellentRB As System.Windows.Forms.RadioButton
    Friend WithEvents FBGoodRB As System.Windows.Forms.RadioButton
    Friend WithEvents FBAverageRB As System.Windows.Forms.RadioButton
    Friend WithEvents FBBelowAverageRB As System.Windows.Forms.RadioButton
    Friend WithEvents FBPoorRB As System.Windows.Forms.RadioButton
    Friend WithEvents OverAllRatingGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FBEmailTx As System.Windows.Forms.TextBox
End Class

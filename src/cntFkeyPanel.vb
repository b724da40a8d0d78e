Namespace cntFkeyPanel

    ''' <summary>
    ''' The function-key panel: a message line, a progress bar and the key buttons F1 to F12.
    ''' Index 0 of mcntFPintF_FUNC switches the whole panel; 1 to 12 each key.
    ''' </summary>
    Public Class cntFkeyPanel
        Inherits UserControl

        ''' <summary>
        ''' Each array runs from 0 to 12. Only index 0 of mcntFPintF_FUNC is ever read; the name and
        ''' colour entries at 0 are reset but never drawn, because only buttons 1 to 12 exist.
        ''' </summary>
        Public mcntFPintF_FUNC(12) As Boolean
        Public mcntFPstrL_NAME(12) As String
        Public mcntFPstrB_NAME(12) As String
        Public mcntFPcolBColor(12) As Color
        Public mcntFPcolFColor(12) As Color
        ''' <summary>
        ''' The label changes only when cntsubFP_Disp(5) is called; setting this field alone shows
        ''' nothing.
        ''' </summary>
        Public mcntFPstrMsg As String
        ' 0 the maximum, 1 the count so far
        Public mcntFPintPbar(1) As Integer

        ''' <summary>
        ''' Carries the number 1 to 12 stored in the clicked button's Tag.
        ''' </summary>
        Public Event cntFkey_Down(ByVal e As Integer)

        Private lblMsg As New Label
        Private pbrProgress As New ProgressBar
        ''' <summary>
        ''' btnKey(0) stays Nothing; every loop over the buttons starts at 1.
        ''' </summary>
        Private btnKey(12) As Button

        Public Sub New()
            lblMsg.Name = "lblMsg"
            lblMsg.Font = New Font("MS UI Gothic", 11.0!)
            lblMsg.ForeColor = Color.Blue
            lblMsg.Location = New Point(4, 2)
            lblMsg.Size = New Size(1000, 20)
            Me.Controls.Add(lblMsg)
            pbrProgress.Location = New Point(4, 24)
            pbrProgress.Size = New Size(1000, 10)
            Me.Controls.Add(pbrProgress)
            For i As Integer = 1 To 12
                btnKey(i) = New Button
                btnKey(i).Name = "btnF" & i
                btnKey(i).Tag = i
                btnKey(i).Font = New Font("MS UI Gothic", 9.75!)
                ' Buttons sit 82 apart, with 6 more after each group of four. Example: i = 5 gives
                ' x = 4 + 4*82 + 6 = 338, and i = 12 gives 4 + 902 + 12 = 918.
                btnKey(i).Location = New Point(4 + (i - 1) * 82 + ((i - 1) \ 4) * 6, 38)
                btnKey(i).Size = New Size(80, 56)
                ' Keeps Tab from moving focus onto the key buttons.
                btnKey(i).TabStop = False
                AddHandler btnKey(i).Click, AddressOf btnKey_Click
                Me.Controls.Add(btnKey(i))
            Next
            Me.Size = New Size(1014, 99)
            ' Leaves every button blank and disabled until a form fills the arrays and calls
            ' cntsubFP_Disp(1) again.
            mcntFP_Init()
            cntsubFP_Disp(1)
        End Sub

        ''' <summary>
        ''' Only resets the arrays and the message; nothing on screen changes until cntsubFP_Disp is
        ''' called.
        ''' </summary>
        Public Sub mcntFP_Init()
            For i As Integer = 0 To 12
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = ""
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = SystemColors.ControlText
            Next
            mcntFPstrMsg = ""
            mcntFPintPbar(0) = 0
            mcntFPintPbar(1) = 0
        End Sub

        ''' <summary>
        ''' 1 draws the keys, 5 shows the message, 6 moves the progress bar.
        ''' </summary>
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            ' Any mode other than 1, 5 or 6 does nothing.
            Select Case intMode
                Case 1
                    For i As Integer = 1 To 12
                        btnKey(i).Text = mcntFPstrL_NAME(i) & ControlChars.CrLf & mcntFPstrB_NAME(i)
                        btnKey(i).BackColor = mcntFPcolBColor(i)
                        btnKey(i).ForeColor = mcntFPcolFColor(i)
                        btnKey(i).Enabled = mcntFPintF_FUNC(0) And mcntFPintF_FUNC(i)
                    Next
                Case 5
                    lblMsg.Text = mcntFPstrMsg
                Case 6
                    ' Maximum is set before Value because a ProgressBar throws when Value lies
                    ' outside Minimum to Maximum; a count above the maximum still throws. Refresh
                    ' repaints at once, without waiting for the message loop.
                    pbrProgress.Maximum = mcntFPintPbar(0)
                    pbrProgress.Value = mcntFPintPbar(1)
                    pbrProgress.Refresh()
            End Select
        End Sub

        Private Sub btnKey_Click(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent cntFkey_Down(CInt(CType(sender, Button).Tag))
        End Sub

    End Class

End Namespace

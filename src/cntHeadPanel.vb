Namespace cntHaedPanel

    ''' <summary>
    ''' The screen's header: NAME(0) is the title, names 1 to 9 show beside it in small labels.
    ''' </summary>
    Public Class cntHeadPanel
        Inherits UserControl

        ''' <summary>
        ''' Index 0 goes to the title; indexes 1 to 9 go to the small labels, and lblName(0) is
        ''' never created.
        ''' </summary>
        Public mcntHP_NAME(9) As String

        Private lblTitle As New Label
        Private lblName(9) As Label

        Public Sub New()
            lblTitle.Font = New Font("MS UI Gothic", 20.0!, FontStyle.Bold)
            lblTitle.Location = New Point(8, 8)
            lblTitle.Size = New Size(500, 85)
            lblTitle.TextAlign = ContentAlignment.MiddleLeft
            Me.Controls.Add(lblTitle)
            For i As Integer = 1 To 9
                lblName(i) = New Label
                lblName(i).Name = "lblName" & i
                lblName(i).Font = New Font("MS UI Gothic", 9.0!)
                ' Three columns of three, filled down each column. Example: i = 5 gives x = 510 +
                ' 1*168 = 678 and y = 10 + 1*28 = 38.
                lblName(i).Location = New Point(510 + ((i - 1) \ 3) * 168, 10 + ((i - 1) Mod 3) * 28)
                lblName(i).Size = New Size(164, 24)
                lblName(i).TextAlign = ContentAlignment.MiddleLeft
                Me.Controls.Add(lblName(i))
            Next
            Me.BackColor = Color.LightSteelBlue
            Me.Size = New Size(1014, 101)
            ' The constructor only clears the names; they appear once mcntHP_Disp is called.
            mcntHP_Init()
        End Sub

        Public Sub mcntHP_Init()
            For i As Integer = 0 To 9
                mcntHP_NAME(i) = ""
            Next
        End Sub

        ''' <summary>
        ''' Copies the array onto the labels, so callers set mcntHP_NAME first and call this
        ''' afterwards.
        ''' </summary>
        Public Sub mcntHP_Disp()
            lblTitle.Text = mcntHP_NAME(0)
            For i As Integer = 1 To 9
                lblName(i).Text = mcntHP_NAME(i)
            Next
        End Sub

    End Class

End Namespace

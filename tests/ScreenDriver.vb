''' <summary>
''' Starts the program as Sub Main does (without its message loop) and presses its keys. Work
''' inside a modal screen or dialog runs from a Windows Forms timer once that window is up.
''' </summary>
Public MustInherit Class ScreenDriver
    Implements IDisposable

    Protected ReadOnly mstrFolder As String = Path.Combine(Path.GetTempPath(), "sk5122test_" & Guid.NewGuid().ToString("N"))
    Private mexError As Exception

    Protected Sub New()
        Directory.CreateDirectory(mstrFolder)
        Environment.SetEnvironmentVariable("REPORT_SPOOL", Path.Combine(mstrFolder, "spool"))
        sub初期処理()
        gstrIniCSV_WRITE_PATHLast = mstrFolder
        gFrmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ = Nothing
        gcntFP = Nothing
        gFrmプリント範囲.Show()
        gFrmプリント範囲.txt季節From.Text = "1"
        gFrmプリント範囲.txt季節To.Text = "4"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        gFrmプリント範囲.Dispose()
        Directory.Delete(mstrFolder, True)
    End Sub

    Protected Shared Sub Press(ByVal frm As Form, ByVal intKey As Integer)
        CType(frm.Controls.Find("btnF" & intKey, True)(0), Button).PerformClick()
    End Sub

    ''' <summary>The texts the panel's message line shows, in order.</summary>
    Protected Shared Function Messages(ByVal frm As Form) As List(Of String)
        Dim lst As New List(Of String)
        Dim lbl As Control = frm.Controls.Find("lblMsg", True)(0)
        AddHandler lbl.TextChanged, Sub() lst.Add(lbl.Text)
        Return lst
    End Function

    ''' <summary>Runs act on the first visible open form that fits, once it is up.</summary>
    Protected Sub WhenUp(ByVal fits As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick,
            Sub()
                Dim frm As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso fits(f))
                If frm Is Nothing Then Exit Sub
                tm.Stop()
                Try
                    act(frm)
                Catch ex As Exception
                    mexError = ex
                    frm.Close()
                End Try
            End Sub
        tm.Start()
    End Sub

    ''' <summary>Presses F12 on the condition screen and runs act on the ranking while it is shown.</summary>
    Protected Sub OnRanking(ByVal act As Action(Of Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ))
        WhenUp(Function(f) TypeOf f Is Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ, Sub(f) act(CType(f, Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ)))
        Press(gFrmプリント範囲, 12)
        If mexError IsNot Nothing Then Throw New Exception("inside the screen", mexError)
    End Sub

    ''' <summary>Answers the save dialog titled strTitle: Nothing cancels, else the name is saved.</summary>
    Protected Sub AnswerDialog(ByVal strTitle As String, ByVal strName As String)
        WhenUp(Function(f) f.Text = strTitle,
               Sub(dlg)
                   If strName Is Nothing Then
                       dlg.CancelButton.PerformClick()
                   Else
                       Dim cbo As Control = AllControls(dlg).First(Function(c) TypeOf c Is ComboBox AndAlso c.Text.StartsWith("バイヤーランキング_"))
                       cbo.Text = strName
                       CType(dlg.AcceptButton, Button).PerformClick()
                   End If
               End Sub)
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Class

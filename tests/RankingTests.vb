''' <summary>The condition screen, the ranking screen and its keys F1, F8.</summary>
Public Class RankingTests
    Inherits ScreenDriver

    <Fact>
    Public Sub F12_with_a_season_that_is_not_a_whole_number_shows_message_30_and_opens_nothing()
        ' The handler is hooked before typing, so the one message recorded comes from F12 alone.
        ' txt季節From is already "1" from the constructor.
        Dim lstMsg As List(Of String) = Messages(gFrmプリント範囲)
        gFrmプリント範囲.txt季節To.Text = "4.5"

        Press(gFrmプリント範囲, 12)

        ' The constructor cleared the ranking form variable, so Nothing here means F12 created no
        ' ranking screen.
        Assert.Null(gFrmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ)
        gobjCommDB.FncGET_MSG(30, 30)
        Assert.Equal({gobjCommDB.mstrMsg_1}, lstMsg.ToArray())
    End Sub

    <Fact>
    Public Sub F12_opens_the_ranking_in_the_chosen_order_and_keyboard_F1_closes_it()
        Dim strTitle As String = Nothing
        Dim strNames As String = Nothing
        Dim intTotalRows As Integer
        ' With these options, the rows come out ascending by U_SORI, as checked below.
        gFrmプリント範囲.rbn1_2.Checked = True
        gFrmプリント範囲.rbn3_2.Checked = True

        OnRanking(Sub(rank)
                      strTitle = rank.Text
                      strNames = String.Join("|", rank.CntHP.mcntHP_NAME)
                      intTotalRows = rank.dgvTotal.Rows.Count
                      ' The keyboard's F1, through the form's KeyDown handler.
                      GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(rank, {New KeyEventArgs(Keys.F1)})
                  End Sub)

        Assert.False(gFrmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ.Visible)
        Assert.Equal("SK5122 バイヤーランキング", strTitle)
        ' There are ten entries: the title, 本店, today's date and seven empty ones. The date is
        ' taken again here, so the form and the test must agree on the day.
        Assert.Equal("バイヤーランキング|本店|" & Format(Now, "yyyy/MM/dd") & "|||||||", strNames)
        Dim decSORI As Decimal() = gdtbMain.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("U_SORI"))).ToArray()
        Assert.Equal(8, decSORI.Length)
        ' Assert.Equal compares the sequences element by element, so it passes only if the rows
        ' are already in ascending order.
        Assert.Equal(decSORI.OrderBy(Function(d) d), decSORI)
        Assert.Equal(1, intTotalRows)
    End Sub

    <Fact>
    Public Sub The_grids_show_the_figures_whole_in_the_font_the_screen_names()
        Dim lstCut As New List(Of String)
        OnRanking(Sub(rank)
                      For Each dgv As DataGridView In {rank.dgvTotal, rank.dgvMAIN}
                          For Each cell As DataGridViewCell In dgv.Rows(0).Cells
                              ' Mono draws the text within the cell less its 1-pixel border, else cuts it with "...".
                              If cell.Visible AndAlso TextRenderer.MeasureText(CStr(cell.FormattedValue), cell.InheritedStyle.Font).Width >= cell.OwningColumn.Width Then lstCut.Add(dgv.Name & ":" & CStr(cell.FormattedValue))
                          Next
                      Next
                      Press(rank, 1)
                  End Sub)
        Assert.Empty(lstCut)
    End Sub

    <Fact>
    Public Sub A_disabled_key_raises_nothing()
        Dim lstKeys As New List(Of Integer)
        OnRanking(Sub(rank)
                      ' Every key number the panel raises is recorded. Only F1's 1 is expected, so
                      ' pressing F3 must raise nothing.
                      AddHandler rank.CntFP.cntFkey_Down, Sub(n) lstKeys.Add(n)
                      Press(rank, 3)
                      Press(rank, 1)
                  End Sub)
        Assert.Equal({1}, lstKeys.ToArray())
    End Sub

    <Fact>
    Public Sub F8_writes_the_csv_and_keeps_the_folder()
        Dim lstMsg As List(Of String) = Nothing
        ' Starting from the temp path lets the later check show that the remembered folder became
        ' the one chosen in the dialog.
        gstrIniCSV_WRITE_PATHLast = Path.GetTempPath()
        Dim strSub As String = Path.Combine(mstrFolder, "csv")
        Directory.CreateDirectory(strSub)

        OnRanking(Sub(rank)
                      lstMsg = Messages(rank)
                      AnswerDialog("バイヤーランキングＣＳＶ書出し", Path.Combine(strSub, "バイヤーランキング_SK5122.csv"))
                      Press(rank, 8)
                      Press(rank, 1)
                  End Sub)

        ' Splitting on CRLF gives 13 pieces: title, blank line, header, totals, eight buyers at
        ' indexes 4 to 11, and an empty piece after the final CRLF.
        Dim strLines As String() = File.ReadAllText(Path.Combine(strSub, "バイヤーランキング_SK5122.csv"), Encoding.GetEncoding("shift_jis")).Split({ControlChars.CrLf}, StringSplitOptions.None)
        Assert.Equal("バイヤーランキング(SK5122)", strLines(0))
        Assert.Equal("", strLines(1))
        Assert.Equal("バイヤー,担当名称,実売高,構成比,粗利高,構成比,仕入高,構成比,在庫高,構成比,ロス高,構成比,オフ率,粗利率,在庫回,消化率,", strLines(2))
        ' In the totals line the buyer code and share columns are blank. Every line ends with a
        ' comma.
        Assert.Equal(",合計,18930000,,6320000,,18250000,,27400000,,266000,,10.7,33.4,0.8,71.2,", strLines(3))
        ' The shares fit the totals: 4,680,000 / 18,930,000 gives 24.7, and 1,650,000 / 6,320,000
        ' gives 26.1. The margin 1,650,000 / 4,680,000 gives 35.3.
        Assert.Equal("101,佐藤 健一,4680000,24.7,1650000,26.1,4300000,23.6,6100000,22.3,52000,19.5,10.0,35.3,0.9,69.0,", strLines(4))
        Assert.StartsWith("108,中村 恵,", strLines(11))
        Assert.Equal(13, strLines.Length)
        Assert.Equal(strSub, gstrIniCSV_WRITE_PATHLast)
        gobjCommDB.FncGET_MSG(27, 27)
        ' Contains is used rather than Equal, so other messages around message 27 are allowed.
        Assert.Contains(gobjCommDB.mstrMsg_1, lstMsg)
    End Sub

    <Fact>
    Public Sub F8_cancelled_or_not_a_csv_name_shows_its_message_and_writes_nothing()
        Dim lstMsg As List(Of String) = Nothing
        OnRanking(Sub(rank)
                      lstMsg = Messages(rank)
                      AnswerDialog("バイヤーランキングＣＳＶ書出し", Nothing)
                      Press(rank, 8)
                      AnswerDialog("バイヤーランキングＣＳＶ書出し", Path.Combine(mstrFolder, "ranking.txt"))
                      Press(rank, 8)
                      Press(rank, 1)
                  End Sub)

        Assert.Empty(Directory.GetFiles(mstrFolder))
        ' Neither attempt saved, so the folder remembered since the constructor stays unchanged.
        Assert.Equal(mstrFolder, gstrIniCSV_WRITE_PATHLast)
        gobjCommDB.FncGET_MSG(21, 21)
        Dim strCancel As String = gobjCommDB.mstrMsg_1
        gobjCommDB.FncGET_MSG(22, 22)
        ' Only messages 21 and 22 are kept, and they must appear once each, in that order.
        Assert.Equal({strCancel, gobjCommDB.mstrMsg_1}, lstMsg.Where(Function(m) m = strCancel OrElse m = gobjCommDB.mstrMsg_1).ToArray())
    End Sub

    <Fact>
    Public Sub F1_on_the_condition_screen_closes_it()
        Press(gFrmプリント範囲, 1)
        ' F1 hides the condition screen rather than leaving it shown.
        Assert.False(gFrmプリント範囲.Visible)
    End Sub

End Class

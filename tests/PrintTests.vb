''' <summary>The ranking screen's F5 印刷, F6 即印刷 and F7 ＰＤＦ, and the report they run.</summary>
Public Class PrintTests
    Inherits ScreenDriver

    ''' <summary>
    ''' FncGET_MSG is called with the same number as both arguments, then the text is read back from
    ''' the shared mstrMsg_1, so the call must come before the read. The tests compare these texts
    ''' with what the screen's message line showed.
    ''' </summary>
    Private Function Msg(ByVal intNo As Integer) As String
        gobjCommDB.FncGET_MSG(intNo, intNo)
        Return gobjCommDB.mstrMsg_1
    End Function

    ''' <summary>
    ''' The ScreenDriver constructor points REPORT_SPOOL at a "spool" folder under the test folder.
    ''' If nothing was printed that folder does not exist, and an empty array comes back instead of
    ''' an exception, so Assert.Empty and Assert.Single both work.
    ''' </summary>
    Private Function SpoolFiles() As String()
        Dim strSpool As String = Environment.GetEnvironmentVariable("REPORT_SPOOL")
        Return If(Directory.Exists(strSpool), Directory.GetFiles(strSpool, "*.pdf"), New String() {})
    End Function

    <Fact>
    Public Sub F5_previews_the_report_over_two_pages_and_F5_prints_it()
        Dim lstPages As New List(Of String())
        ' These condition choices are set before F12 runs, and page 1 below is expected to show
        ' "月度" and "2026/11".
        gFrmプリント範囲.rbn2_2.Checked = True
        gFrmプリント範囲.txt日付From.Text = "2026/11"

        OnRanking(Sub(rank)
                      ' 30 buyers: more than one page holds.
                      Dim dtb As DataTable = gdtbMain.Clone()
                      ' i Mod 8 cycles through rows 0..7 of the loaded table, giving 30 rows from
                      ' eight buyers. gdtbMain is replaced inside the callback and before F5, so
                      ' the report reads the enlarged table.
                      For i As Integer = 0 To 29
                          dtb.ImportRow(gdtbMain.Rows(i Mod 8))
                      Next
                      gdtbMain = dtb
                      ' The preview is modal, so its work is queued before F5. Press(rank, 5) only
                      ' returns after the preview's own F5 prints and its F1 closes it.
                      WhenUp(Function(f) TypeOf f Is mFrmRptPrint,
                             Sub(f)
                                 For Each pg In CType(f, mFrmRptPrint).Viewer1.Document.Pages
                                     lstPages.Add(pg.Items.Where(Function(i) i.Text IsNot Nothing).Select(Function(i) i.Text).ToArray())
                                 Next
                                 Press(f, 5)
                                 Press(f, 1)
                             End Sub)
                      Press(rank, 5)
                      Press(rank, 1)
                  End Sub)

        ' Thirty rows spill onto exactly two pages.
        Assert.Equal(2, lstPages.Count)
        Dim strPage1 As String() = lstPages(0)
        For Each strText In {"バイヤーランキング", "SK5122", "1", "本店", "4", "実売高順／降順", "月度", "2026/11", "構成比", "消化率"}
            Assert.Contains(strText, strPage1)
        Next
        ' The totals under the header, then the buyers, formatted.
        For Each strText In {"合計", "18,930,000", "27,400,000", "10.7", "101", "佐藤 健一", "4,680,000", "24.7", "6,100,000"}
            Assert.Contains(strText, strPage1)
        Next
        ' Page 2 carries its page number, and the totals block appears only under the first page's
        ' header.
        Assert.Contains("2", lstPages(1))
        Assert.DoesNotContain("合計", lstPages(1))
        Dim strNames As String() = gdtbMain.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("TNM"))).Distinct().ToArray()
        ' strNames holds the 8 distinct buyer names, and each of the 30 rows prints its name once
        ' across both pages.
        Assert.Equal(30, lstPages.Sum(Function(p) p.Count(Function(t) strNames.Contains(t))))
        Assert.Single(SpoolFiles())
    End Sub

    <Fact>
    Public Sub F6_prints_with_messages_24_and_25_and_the_sequence_wraps_after_999()
        Dim lstMsg As List(Of String) = Nothing
        ' Starting at 999, one print must take the sequence to 1, not 1000 or 0.
        gobjCommDB.mintPrintSEQ_999 = 999
        OnRanking(Sub(rank)
                      ' The handler is hooked before F6, so lstMsg records every text the message
                      ' line shows, in order.
                      lstMsg = Messages(rank)
                      Press(rank, 6)
                      Press(rank, 1)
                  End Sub)

        Assert.Equal({Msg(24), Msg(25)}, lstMsg.ToArray())
        Assert.Single(SpoolFiles())
        Assert.Equal(1, gobjCommDB.mintPrintSEQ_999)
    End Sub

    <Fact>
    Public Sub F7_writes_the_pdf()
        Dim lstMsg As List(Of String) = Nothing
        ' The dialog answer is queued before F7 because the save dialog is modal and blocks Press.
        Dim strPdf As String = Path.Combine(mstrFolder, "バイヤーランキング_SK5122.PDF")
        OnRanking(Sub(rank)
                      lstMsg = Messages(rank)
                      AnswerDialog("バイヤーランキングＰＤＦ書出し", strPdf)
                      Press(rank, 7)
                      Press(rank, 1)
                  End Sub)

        Assert.Equal({Msg(28), Msg(29)}, lstMsg.ToArray())
        Using pdf As PdfSharp.Pdf.PdfDocument = PdfSharp.Pdf.IO.PdfReader.Open(strPdf, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            ' Without the enlarged table, the 8 loaded rows fit on one page.
            Assert.Equal(1, pdf.PageCount)
        End Using
        Assert.Empty(SpoolFiles())
    End Sub

    <Fact>
    Public Sub F7_cancelled_or_not_a_pdf_name_opens_no_print_form()
        Dim lstMsg As List(Of String) = Nothing
        OnRanking(Sub(rank)
                      lstMsg = Messages(rank)
                      ' WhenUp's timer stops after its first match, so each answer is queued just
                      ' before its own F7.
                      AnswerDialog("バイヤーランキングＰＤＦ書出し", Nothing)
                      Press(rank, 7)
                      AnswerDialog("バイヤーランキングＰＤＦ書出し", Path.Combine(mstrFolder, "ranking.txt"))
                      Press(rank, 7)
                      Press(rank, 1)
                  End Sub)

        Assert.Equal({Msg(28), Msg(21), Msg(28), Msg(23)}, lstMsg.ToArray())
        ' The constructor resets gcntFP to Nothing, and it is still Nothing here, so neither
        ' attempt opened a print form.
        Assert.Null(gcntFP)
        ' GetFiles lists files only, so this holds even if a spool subfolder exists.
        Assert.Empty(Directory.GetFiles(mstrFolder))
    End Sub

End Class

''' <summary>
''' Prints a buyer ranking report with ActiveReports in unbound mode, reading detail rows from the
''' shared table gdtbMain and a totals row from gdtbTotal. The constructor records the detail row
''' count and loads the .rpx layout, binding each section by name and each control by its position
''' in the section. DataInitialize then declares the fields, fills the values that do not change per
''' row, builds the page header from gFrmプリント範囲 and sets the progress bar maximum. FetchData hands
''' over one row per call, advancing the cursor mintI and the progress display until it signals end
''' of data, while the Detail and GrpH1 Format events use mintI and gdtbTotal for row banding and
''' totals.
''' </summary>
Public Class Rptバイヤー_Out
    Inherits DataDynamics.ActiveReports.ActiveReport
    '---------------------------------------------------------------------------------
    '   変数定義
    '---------------------------------------------------------------------------------
    Dim mintI As Integer
    ''' <summary>
    ''' Holds the gdtbMain row most recently read by FetchData; mintI above is the index of the next
    ''' row to read, starting at 0 and only ever increased, so one instance of this report hands out
    ''' its rows once.
    ''' </summary>
    Dim RowM As DataRow
    ''' <summary>
    ''' Number of detail rows, taken once in the constructor; FetchData stops when mintI reaches it,
    ''' so gdtbMain must be filled before the report is created, and rows added afterwards are not
    ''' printed.
    ''' </summary>
    Dim mintDitailMax As Integer

#Region " Windows フォーム デザイナで必要です。 "

    ''' <summary>
    ''' Order matters here: the row count is captured first, the section fields are cleared, and
    ''' InitializeReport then binds every section and control from the loaded layout, which the
    ''' later events and subHeader編集 depend on.
    ''' </summary>
    Public Sub New()
        '    ActiveReports デザイナでレポートを作成する際に必要です。
        MyBase.New()

        mintDitailMax = gdtbMain.Rows.Count


        ' Setting these WithEvents fields to Nothing detaches their handlers; when
        ' InitializeReport assigns the sections taken from the layout, the Handles clauses for
        ' Detail.Format and GrpH1.Format are attached to those instances.
        Me.PageHeader = Nothing
        Me.GrpH1 = Nothing
        Me.Detail = Nothing
        Me.GrpF1 = Nothing
        Me.PageFooter = Nothing


        'レポートのレイアウトをデザインするには、InitializeReport() の呼び出しの 
        'うしろにコードを追加します。
        InitializeReport()
    End Sub
#End Region
    ''' <summary>
    ''' Section fields are declared WithEvents so that the Format handlers below follow whatever
    ''' section object InitializeReport assigns.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ' メモ: Windows フォーム デザイナに必要です。
    ' OCX ベースの ActiveReports デザイナで編集可能です。
    Private WithEvents GrpH1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GrpF1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Control fields are filled by position from each section's control list in the layout; the
    ''' field names do not decide which control is bound.
    ''' </summary>
    Private txtHead As DataDynamics.ActiveReports.TextBox
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private txtPGMID As DataDynamics.ActiveReports.TextBox
    Private txtVer As DataDynamics.ActiveReports.TextBox
    Private txtSEQ As DataDynamics.ActiveReports.TextBox
    Private txtPage As DataDynamics.ActiveReports.TextBox
    Private txtTotalPage As DataDynamics.ActiveReports.TextBox
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Label6 As DataDynamics.ActiveReports.Label
    Private lblDATE As DataDynamics.ActiveReports.Label
    Private lblTenpo As DataDynamics.ActiveReports.Label
    Private lblｼｰｽﾞﾝ As DataDynamics.ActiveReports.Label
    Private txtTenpo As DataDynamics.ActiveReports.TextBox
    Private txtｼｰｽﾞﾝFrom As DataDynamics.ActiveReports.TextBox
    Private lblｼｰｽﾞﾝから As DataDynamics.ActiveReports.Label
    Private txtｼｰｽﾞﾝTo As DataDynamics.ActiveReports.TextBox
    Private lbl表示順 As DataDynamics.ActiveReports.Label
    Private lbl売上期間 As DataDynamics.ActiveReports.Label
    Private txt表示順 As DataDynamics.ActiveReports.TextBox
    Private txt売上期間 As DataDynamics.ActiveReports.TextBox
    Private Label As DataDynamics.ActiveReports.Label
    Private lblSdateS As DataDynamics.ActiveReports.Label
    Private lblSdateE As DataDynamics.ActiveReports.Label
    Private Label2 As DataDynamics.ActiveReports.Label
    Private Label7 As DataDynamics.ActiveReports.Label
    Private lblMDate As DataDynamics.ActiveReports.Label
    Private Line As DataDynamics.ActiveReports.Line
    Private Line1 As DataDynamics.ActiveReports.Line
    Private lblH03 As DataDynamics.ActiveReports.Label
    Private lblH05 As DataDynamics.ActiveReports.Label
    Private lblH12 As DataDynamics.ActiveReports.Label
    Private lblH13 As DataDynamics.ActiveReports.Label
    Private lblH11 As DataDynamics.ActiveReports.Label
    Private lblH01 As DataDynamics.ActiveReports.Label
    Private lblH04 As DataDynamics.ActiveReports.Label
    Private lblH06 As DataDynamics.ActiveReports.Label
    Private lblH07 As DataDynamics.ActiveReports.Label
    Private lblH09 As DataDynamics.ActiveReports.Label
    Private lblH08 As DataDynamics.ActiveReports.Label
    Private lblH10 As DataDynamics.ActiveReports.Label
    Private lblH14 As DataDynamics.ActiveReports.Label
    Private lblH15 As DataDynamics.ActiveReports.Label
    Private lblH16 As DataDynamics.ActiveReports.Label
    Private lblTNM As DataDynamics.ActiveReports.Label
    Private lblU_URKEI As DataDynamics.ActiveReports.Label
    Private lblU_SORI As DataDynamics.ActiveReports.Label
    Private lblU_OFFR As DataDynamics.ActiveReports.Label
    Private lblU_OFF As DataDynamics.ActiveReports.Label
    Private lblS_UKEI As DataDynamics.ActiveReports.Label
    Private lblZ_UKEI As DataDynamics.ActiveReports.Label
    Private lblU_SORIR As DataDynamics.ActiveReports.Label
    Private lblKAITEN As DataDynamics.ActiveReports.Label
    Private lblSYOKA As DataDynamics.ActiveReports.Label
    Private Label13 As DataDynamics.ActiveReports.Label
    Private Label15 As DataDynamics.ActiveReports.Label
    Private Label17 As DataDynamics.ActiveReports.Label
    Private Label18 As DataDynamics.ActiveReports.Label
    Private Label20 As DataDynamics.ActiveReports.Label
    Private Label22 As DataDynamics.ActiveReports.Label
    Private Label23 As DataDynamics.ActiveReports.Label
    Private Label8 As DataDynamics.ActiveReports.Label
    Private Label9 As DataDynamics.ActiveReports.Label
    Private Label10 As DataDynamics.ActiveReports.Label
    Private Label11 As DataDynamics.ActiveReports.Label
    Private Label14 As DataDynamics.ActiveReports.Label
    Private Label16 As DataDynamics.ActiveReports.Label
    Private Label12 As DataDynamics.ActiveReports.Label
    Private Label19 As DataDynamics.ActiveReports.Label
    Private Label21 As DataDynamics.ActiveReports.Label

    Public Sub InitializeReport()
        ' The resource name must match the embedded layout file, including its root namespace, or
        ' no sections exist to bind below.
        Me.LoadLayout(Me.GetType(), "SK5122.Rptバイヤー_Out.rpx")
        ' Sections are looked up by the names given in the layout file, so renaming a section in
        ' the designer requires the same name here.
        Me.PageHeader = CType(Me.Sections("PageHeader"), DataDynamics.ActiveReports.PageHeader)
        Me.GrpH1 = CType(Me.Sections("GrpH1"), DataDynamics.ActiveReports.GroupHeader)
        Me.Detail = CType(Me.Sections("Detail"), DataDynamics.ActiveReports.Detail)
        Me.GrpF1 = CType(Me.Sections("GrpF1"), DataDynamics.ActiveReports.GroupFooter)
        Me.PageFooter = CType(Me.Sections("PageFooter"), DataDynamics.ActiveReports.PageFooter)
        ' Controls are taken by index, so the PageHeader controls in the layout must stay in
        ' exactly this order; inserting or reordering one shifts every later index and either
        ' binds the wrong control or makes CType throw on a type mismatch.
        Me.txtHead = CType(Me.PageHeader.Controls(0), DataDynamics.ActiveReports.TextBox)
        Me.Label1 = CType(Me.PageHeader.Controls(1), DataDynamics.ActiveReports.Label)
        Me.Label3 = CType(Me.PageHeader.Controls(2), DataDynamics.ActiveReports.Label)
        Me.Label4 = CType(Me.PageHeader.Controls(3), DataDynamics.ActiveReports.Label)
        Me.txtPGMID = CType(Me.PageHeader.Controls(4), DataDynamics.ActiveReports.TextBox)
        Me.txtVer = CType(Me.PageHeader.Controls(5), DataDynamics.ActiveReports.TextBox)
        Me.txtSEQ = CType(Me.PageHeader.Controls(6), DataDynamics.ActiveReports.TextBox)
        Me.txtPage = CType(Me.PageHeader.Controls(7), DataDynamics.ActiveReports.TextBox)
        Me.txtTotalPage = CType(Me.PageHeader.Controls(8), DataDynamics.ActiveReports.TextBox)
        Me.Label5 = CType(Me.PageHeader.Controls(9), DataDynamics.ActiveReports.Label)
        Me.Label6 = CType(Me.PageHeader.Controls(10), DataDynamics.ActiveReports.Label)
        Me.lblDATE = CType(Me.PageHeader.Controls(11), DataDynamics.ActiveReports.Label)
        Me.lblTenpo = CType(Me.PageHeader.Controls(12), DataDynamics.ActiveReports.Label)
        Me.lblｼｰｽﾞﾝ = CType(Me.PageHeader.Controls(13), DataDynamics.ActiveReports.Label)
        Me.txtTenpo = CType(Me.PageHeader.Controls(14), DataDynamics.ActiveReports.TextBox)
        Me.txtｼｰｽﾞﾝFrom = CType(Me.PageHeader.Controls(15), DataDynamics.ActiveReports.TextBox)
        Me.lblｼｰｽﾞﾝから = CType(Me.PageHeader.Controls(16), DataDynamics.ActiveReports.Label)
        Me.txtｼｰｽﾞﾝTo = CType(Me.PageHeader.Controls(17), DataDynamics.ActiveReports.TextBox)
        Me.lbl表示順 = CType(Me.PageHeader.Controls(18), DataDynamics.ActiveReports.Label)
        Me.lbl売上期間 = CType(Me.PageHeader.Controls(19), DataDynamics.ActiveReports.Label)
        Me.txt表示順 = CType(Me.PageHeader.Controls(20), DataDynamics.ActiveReports.TextBox)
        Me.txt売上期間 = CType(Me.PageHeader.Controls(21), DataDynamics.ActiveReports.TextBox)
        Me.Label = CType(Me.PageHeader.Controls(22), DataDynamics.ActiveReports.Label)
        Me.lblSdateS = CType(Me.PageHeader.Controls(23), DataDynamics.ActiveReports.Label)
        Me.lblSdateE = CType(Me.PageHeader.Controls(24), DataDynamics.ActiveReports.Label)
        Me.Label2 = CType(Me.PageHeader.Controls(25), DataDynamics.ActiveReports.Label)
        Me.Label7 = CType(Me.PageHeader.Controls(26), DataDynamics.ActiveReports.Label)
        Me.lblMDate = CType(Me.PageHeader.Controls(27), DataDynamics.ActiveReports.Label)
        Me.Line = CType(Me.PageHeader.Controls(28), DataDynamics.ActiveReports.Line)
        Me.Line1 = CType(Me.PageHeader.Controls(29), DataDynamics.ActiveReports.Line)
        Me.lblH03 = CType(Me.PageHeader.Controls(30), DataDynamics.ActiveReports.Label)
        Me.lblH05 = CType(Me.PageHeader.Controls(31), DataDynamics.ActiveReports.Label)
        Me.lblH12 = CType(Me.PageHeader.Controls(32), DataDynamics.ActiveReports.Label)
        Me.lblH13 = CType(Me.PageHeader.Controls(33), DataDynamics.ActiveReports.Label)
        Me.lblH11 = CType(Me.PageHeader.Controls(34), DataDynamics.ActiveReports.Label)
        Me.lblH01 = CType(Me.PageHeader.Controls(35), DataDynamics.ActiveReports.Label)
        Me.lblH04 = CType(Me.PageHeader.Controls(36), DataDynamics.ActiveReports.Label)
        Me.lblH06 = CType(Me.PageHeader.Controls(37), DataDynamics.ActiveReports.Label)
        Me.lblH07 = CType(Me.PageHeader.Controls(38), DataDynamics.ActiveReports.Label)
        Me.lblH09 = CType(Me.PageHeader.Controls(39), DataDynamics.ActiveReports.Label)
        Me.lblH08 = CType(Me.PageHeader.Controls(40), DataDynamics.ActiveReports.Label)
        Me.lblH10 = CType(Me.PageHeader.Controls(41), DataDynamics.ActiveReports.Label)
        Me.lblH14 = CType(Me.PageHeader.Controls(42), DataDynamics.ActiveReports.Label)
        Me.lblH15 = CType(Me.PageHeader.Controls(43), DataDynamics.ActiveReports.Label)
        Me.lblH16 = CType(Me.PageHeader.Controls(44), DataDynamics.ActiveReports.Label)
        ' Indexes restart at 0 for each section; these GrpH1 labels are the ones GrpH1_Format
        ' writes the totals into.
        Me.lblTNM = CType(Me.GrpH1.Controls(0), DataDynamics.ActiveReports.Label)
        Me.lblU_URKEI = CType(Me.GrpH1.Controls(1), DataDynamics.ActiveReports.Label)
        Me.lblU_SORI = CType(Me.GrpH1.Controls(2), DataDynamics.ActiveReports.Label)
        Me.lblU_OFFR = CType(Me.GrpH1.Controls(3), DataDynamics.ActiveReports.Label)
        Me.lblU_OFF = CType(Me.GrpH1.Controls(4), DataDynamics.ActiveReports.Label)
        Me.lblS_UKEI = CType(Me.GrpH1.Controls(5), DataDynamics.ActiveReports.Label)
        Me.lblZ_UKEI = CType(Me.GrpH1.Controls(6), DataDynamics.ActiveReports.Label)
        Me.lblU_SORIR = CType(Me.GrpH1.Controls(7), DataDynamics.ActiveReports.Label)
        Me.lblKAITEN = CType(Me.GrpH1.Controls(8), DataDynamics.ActiveReports.Label)
        Me.lblSYOKA = CType(Me.GrpH1.Controls(9), DataDynamics.ActiveReports.Label)
        ' Detail labels are bound here but are not written by any method of this class.
        Me.Label13 = CType(Me.Detail.Controls(0), DataDynamics.ActiveReports.Label)
        Me.Label15 = CType(Me.Detail.Controls(1), DataDynamics.ActiveReports.Label)
        Me.Label17 = CType(Me.Detail.Controls(2), DataDynamics.ActiveReports.Label)
        Me.Label18 = CType(Me.Detail.Controls(3), DataDynamics.ActiveReports.Label)
        Me.Label20 = CType(Me.Detail.Controls(4), DataDynamics.ActiveReports.Label)
        Me.Label22 = CType(Me.Detail.Controls(5), DataDynamics.ActiveReports.Label)
        Me.Label23 = CType(Me.Detail.Controls(6), DataDynamics.ActiveReports.Label)
        Me.Label8 = CType(Me.Detail.Controls(7), DataDynamics.ActiveReports.Label)
        Me.Label9 = CType(Me.Detail.Controls(8), DataDynamics.ActiveReports.Label)
        Me.Label10 = CType(Me.Detail.Controls(9), DataDynamics.ActiveReports.Label)
        Me.Label11 = CType(Me.Detail.Controls(10), DataDynamics.ActiveReports.Label)
        Me.Label14 = CType(Me.Detail.Controls(11), DataDynamics.ActiveReports.Label)
        Me.Label16 = CType(Me.Detail.Controls(12), DataDynamics.ActiveReports.Label)
        Me.Label12 = CType(Me.Detail.Controls(13), DataDynamics.ActiveReports.Label)
        Me.Label19 = CType(Me.Detail.Controls(14), DataDynamics.ActiveReports.Label)
        Me.Label21 = CType(Me.Detail.Controls(15), DataDynamics.ActiveReports.Label)
    End Sub

    ''' <summary>
    ''' Runs before the first FetchData: declares each unbound field, sets the values that stay the
    ''' same for every row, and builds the page header.
    ''' </summary>
    Private Sub Rptバイヤー_Out_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        ' Every name used with Fields in FetchData and below must be declared in this list first.
        Fields.Add("PGMID")
        Fields.Add("VER")
        Fields.Add("SEQ")
        Fields.Add("DATE")
        Fields.Add("TITLE")
        Fields.Add("GROUP")
        Fields.Add("TANTO")
        Fields.Add("TNM")
        Fields.Add("U_URKEI")
        Fields.Add("U_HI")
        Fields.Add("U_SORI")
        Fields.Add("SO_HI")
        Fields.Add("S_UKEI")
        Fields.Add("SI_HI")
        Fields.Add("Z_UKEI")
        Fields.Add("Z_HI")
        Fields.Add("U_OFF")
        Fields.Add("R_HI")
        Fields.Add("U_OFFR")
        Fields.Add("U_SORIR")
        Fields.Add("KAITEN")
        Fields.Add("SYOUKA")
        Fields("TITLE").Value = gFrmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ.CntHP.mcntHP_NAME(0)
        '----------------------------------------
        '　参照設定を行っているフォーム固有の値
        '----------------------------------------
        Fields("PGMID").Value = gstrPGMID
        Fields("VER").Value = gstrVER
        ' The print sequence number uses '#0', so 7 prints as 7 and 0 still prints as 0 rather
        ' than an empty string.
        Fields("SEQ").Value = Strings.Format(gobjCommDB.mintPrintSEQ_999, "#0")
        ' The heading text is part of the format pattern itself, so the date and time codes are
        ' filled in around it.
        Fields("DATE").Value = Strings.Format(Now, "印字日時 : yyyy年MM月dd日 HH:mm:ss")

        '----------------------------------------
        'ヘッダー部作成
        '----------------------------------------
        subHeader編集()

        ' Slot 0 of the progress bar receives the detail row count, and FetchData writes the
        ' running row count to slot 1, so with 40 rows the display moves from 1 of 40 to 40 of 40.
        gcntFP.mcntFPintPbar(0) = mintDitailMax

    End Sub

    ''' <summary>
    ''' Called by ActiveReports for each record until EOF is set: copies row mintI of gdtbMain into
    ''' the fields as display strings, then advances the cursor and the progress display.
    ''' </summary>
    Private Sub Rptバイヤー_Out_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData

        ' mintI > mintDitailMax - 1 is the same test as mintI >= row count; with an empty table
        ' the first call already returns EOF, so no detail rows are printed.
        If mintI > mintDitailMax - 1 Then
            eArgs.EOF = True
        Else
            ' The CInt, CLng and CDec conversions below throw if a column holds DBNull, so every
            ' listed column must be non-null in every row.
            RowM = gdtbMain.Rows(mintI)
            ' GROUP is the only field passed on as a number; all the others are handed over as
            ' formatted text.
            Fields("GROUP").Value = CInt(RowM("GROUP"))
            ' TANTO is converted to Long and printed without separators; CLng rounds halves to the
            ' even number, so 2.5 prints as 2 and 3.5 as 4.
            Fields("TANTO").Value = Strings.Format(CLng(RowM("TANTO")), "0")
            Fields("TNM").Value = CStr(RowM("TNM"))
            ' Amounts use '#,##0', rounding to whole units with thousands separators: 1234567.6
            ' prints as 1,234,568.
            Fields("U_URKEI").Value = Strings.Format(CDec(RowM("U_URKEI")), "#,##0")
            ' Ratios use '#0.0', always one decimal and at least one integer digit: 12.34 prints
            ' as 12.3 and 0.04 as 0.0.
            Fields("U_HI").Value = Strings.Format(CDec(RowM("U_HI")), "#0.0")
            Fields("U_SORI").Value = Strings.Format(CDec(RowM("U_SORI")), "#,##0")
            Fields("SO_HI").Value = Strings.Format(CDec(RowM("SO_HI")), "#0.0")
            Fields("S_UKEI").Value = Strings.Format(CDec(RowM("S_UKEI")), "#,##0")
            Fields("SI_HI").Value = Strings.Format(CDec(RowM("SI_HI")), "#0.0")
            Fields("Z_UKEI").Value = Strings.Format(CDec(RowM("Z_UKEI")), "#,##0")
            Fields("Z_HI").Value = Strings.Format(CDec(RowM("Z_HI")), "#0.0")
            Fields("U_OFF").Value = Strings.Format(CDec(RowM("U_OFF")), "#,##0")
            Fields("R_HI").Value = Strings.Format(CDec(RowM("R_HI")), "#0.0")
            ' U_OFFR and the columns after it take the one-decimal ratio pattern, unlike U_OFF
            ' just above, which is formatted as an amount.
            Fields("U_OFFR").Value = Strings.Format(CDec(RowM("U_OFFR")), "#0.0")
            Fields("U_SORIR").Value = Strings.Format(CDec(RowM("U_SORIR")), "#0.0")
            Fields("KAITEN").Value = Strings.Format(CDec(RowM("KAITEN")), "#0.0")
            Fields("SYOUKA").Value = Strings.Format(CDec(RowM("SYOUKA")), "#0.0")
            ' The cursor advances before the progress update, so slot 1 holds the number of rows
            ' fetched so far, and Detail_Format for this row sees the advanced value.
            mintI = mintI + 1
            gcntFP.mcntFPintPbar(1) = mintI
            gcntFP.cntsubFP_Disp(6)
            ' Setting EOF to False tells ActiveReports that this call produced a record and that
            ' it should call again.
            eArgs.EOF = False
        End If


    End Sub

    ''' <summary>
    ''' Bands detail rows by the parity of mintI, which FetchData has already moved past the current
    ''' row: the first row sees 1 and prints on White, the second sees 2 and prints on WhiteSmoke,
    ''' and so on.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        If mintI Mod 2 = 0 Then
            Me.Detail.BackColor = Color.WhiteSmoke
        Else
            Me.Detail.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Fills the group header with totals from the first row of gdtbTotal; each time the header is
    ''' formatted it shows that same row, whichever group is starting.
    ''' </summary>
    Private Sub GrpH1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrpH1.Format

        Dim RowT As DataRow

        ' gdtbTotal must hold at least one row when the header formats, otherwise Rows(0) throws;
        ' any further rows are not read.
        RowT = gdtbTotal.Rows(0)

        ' Totals use the same patterns as the detail fields, amounts with '#,##0' and ratios with
        ' '#0.0', so totals and detail values read alike.
        lblTNM.Text = CStr(RowT("TNM"))
        lblU_URKEI.Text = Strings.Format(CDec(RowT("U_URKEI")), "#,##0")
        lblU_SORI.Text = Strings.Format(CDec(RowT("U_SORI")), "#,##0")
        lblS_UKEI.Text = Strings.Format(CDec(RowT("S_UKEI")), "#,##0")
        lblZ_UKEI.Text = Strings.Format(CDec(RowT("Z_UKEI")), "#,##0")
        lblU_OFF.Text = Strings.Format(CDec(RowT("U_OFF")), "#,##0")
        lblU_OFFR.Text = Strings.Format(CDec(RowT("U_OFFR")), "#0.0")
        lblU_SORIR.Text = Strings.Format(CDec(RowT("U_SORIR")), "#0.0")
        lblKAITEN.Text = Strings.Format(CDec(RowT("KAITEN")), "#0.0")
        lblSYOKA.Text = Strings.Format(CDec(RowT("SYOUKA")), "#0.0")


    End Sub


    ''' <summary>
    ''' Copies the print conditions chosen on gFrmプリント範囲 into the page header controls, then fills
    ''' the column captions; it is called from DataInitialize, after InitializeReport has bound the
    ''' controls it writes.
    ''' </summary>
    Private Sub subHeader編集()

        Dim intD As Integer


        '印字データへセット
        txtTenpo.Text = gFrmプリント範囲.lbl店舗NmFrom.Text.TrimEnd
        ' Store and season texts are trimmed at the end only, so trailing padding is dropped while
        ' leading spaces stay.
        txtｼｰｽﾞﾝFrom.Text = gFrmプリント範囲.txt季節From.Text.TrimEnd
        txtｼｰｽﾞﾝTo.Text = gFrmプリント範囲.txt季節To.Text.TrimEnd


        'ラジオボタンで選択された内容のテキストを印字する。
        If gFrmプリント範囲.rbn1_1.Checked = True Then
            ' If none of the three rbn1 buttons is checked, txt表示順 keeps its layout text and the
            ' suffix below is appended to that.
            txt表示順.Text = gFrmプリント範囲.rbn1_1.Text.TrimEnd
        ElseIf gFrmプリント範囲.rbn1_2.Checked = True Then
            txt表示順.Text = gFrmプリント範囲.rbn1_2.Text.TrimEnd
        ElseIf gFrmプリント範囲.rbn1_3.Checked = True Then
            txt表示順.Text = gFrmプリント範囲.rbn1_3.Text.TrimEnd
        End If

        ' The second sort choice follows a full-width slash: with rbn1_2 reading A and rbn3_1
        ' unchecked, the result is A／ followed by the rbn3_2 text, which is used whenever rbn3_1
        ' is unchecked without testing rbn3_2 itself.
        If gFrmプリント範囲.rbn3_1.Checked = True Then
            txt表示順.Text = txt表示順.Text & "／" & gFrmプリント範囲.rbn3_1.Text.TrimEnd
        Else
            txt表示順.Text = txt表示順.Text & "／" & gFrmプリント範囲.rbn3_2.Text.TrimEnd
        End If


        ' rbn2_3 is the fallback: its text is printed whenever neither rbn2_1 nor rbn2_2 is
        ' checked.
        If gFrmプリント範囲.rbn2_1.Checked = True Then
            txt売上期間.Text = gFrmプリント範囲.rbn2_1.Text.TrimEnd
        ElseIf gFrmプリント範囲.rbn2_2.Checked = True Then
            txt売上期間.Text = gFrmプリント範囲.rbn2_2.Text.TrimEnd
        Else
            txt売上期間.Text = gFrmプリント範囲.rbn2_3.Text.TrimEnd
        End If

        ' Dates are copied as the form shows them, without trimming.
        lblMDate.Text = gFrmプリント範囲.txt日付From.Text
        lblSdateS.Text = gFrmプリント範囲.txt年月日From.Text
        lblSdateE.Text = gFrmプリント範囲.txt年月日To.Text


        'テキストボックスの書式

        intD = 1 'ページID

        'データセット
        lblH01.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm1
        ' Captions come from entry 1 (intD) of gudt帳票ヘッダー項目Data, each label taking the
        ' mstrHeaderNm member with its own number.
        lblH03.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm3
        lblH04.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm4
        lblH05.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm5
        lblH06.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm6
        lblH07.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm7
        lblH08.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm8
        lblH09.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm9
        lblH10.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm10
        lblH11.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm11
        lblH12.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm12
        lblH13.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm13
        lblH14.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm14
        lblH15.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm15
        lblH16.Text = gudt帳票ヘッダー項目Data(intD).mstrHeaderNm16

    End Sub
End Class

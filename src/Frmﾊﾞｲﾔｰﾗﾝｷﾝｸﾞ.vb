''' <summary>
''' Shows buyer-ranking rows and their totals from the global tables gdtbMain and gdtbTotal in two
''' grids, and offers return, print, immediate print, PDF and CSV output through the function-key
''' panel CntFP. Keyboard F-keys and panel clicks both end in CntFP_cntFkey_Down, so every action
''' has one dispatch point. Printing sets the shared gintPrintType before opening mFrmRptPrint. PDF
''' and CSV both fill gobjCommDB's mstrCSV_Write_* fields, call pfcCSV_Write_Main to pick a file,
''' and branch on mintCSV_Write_Status. The tables and gFrmプリント範囲 must already be filled before this
''' form loads, since both Load and Shown read them.
''' </summary>
Public Class Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ
    
    'ファンクションキーの定数
    Private Const F終了 As Integer = 1
    ''' <summary>
    ''' Each constant is both the F-key number and the index into CntFP's per-key arrays, so F5 uses
    ''' slot 5; keys 2 and 4 get no setup here.
    ''' </summary>
    Private Const F中止 As Integer = 3
    Private Const F印刷 As Integer = 5
    Private Const F即印刷 As Integer = 6
    Private Const FＰＤＦ As Integer = 7
    Private Const FＣＳＶ As Integer = 8
    
    Private Sub Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        
        Select Case e.KeyCode

            Case Keys.F1 To Keys.F24
                ' Keys.F1 through Keys.F24 are consecutive enum values, so subtracting F1 and
                ' adding 1 gives the key number: F6 becomes 6, which is F即印刷. Keys with no
                ' matching case fall through the handler without effect.
                CntFP_cntFkey_Down(e.KeyCode - Keys.F1 + 1)
                ' Lets pending window messages, such as the panel repaint after a message change,
                ' be processed before the next key.
                System.Windows.Forms.Application.DoEvents()

        End Select

    End Sub
    
    Private Sub Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The wait cursor set here stays on until the end of Shown, covering the grid binding and
        ' the panel setup.
        Me.Cursor = Cursors.WaitCursor
        
        ' The grids show the global tables themselves, so whatever filled them before this form
        ' opened is what appears here and what the CSV export writes.
        dgvMAIN.DataSource = gdtbMain
        dgvTotal.DataSource = gdtbTotal

        dgvMAIN.Refresh()
        dgvTotal.Refresh()

    End Sub
    
    Private Sub Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        
        '画面タイトルの設定
        Me.Text = gstrPGMID & Space(1) & gHeaderTitle

        'ヘッダーの設定
        CntHP.mcntHP_Init()
        ' Slot 0 holds this screen's title and is later reused as the CSV/PDF title and file name
        ' prefix. Slots 1 to 9 are copied from the print-range form's header, so its entries carry
        ' over to this screen.
        CntHP.mcntHP_NAME(0) = gHeaderTitle
        For i As Integer = 1 To 9
            CntHP.mcntHP_NAME(i) = gFrmプリント範囲.CntHP.mcntHP_NAME(i)
        Next
        CntHP.mcntHP_Disp()

        CntFP.mcntFP_Init()

        CntFP.mcntFPintF_FUNC(0) = True
        
        '戻る
        CntFP.mcntFPintF_FUNC(F終了) = True
        CntFP.mcntFPstrL_NAME(F終了) = "F" & F終了
        CntFP.mcntFPstrB_NAME(F終了) = "戻る"
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        '中止
        CntFP.mcntFPintF_FUNC(F中止) = False
        CntFP.mcntFPstrL_NAME(F中止) = "F" & F中止
        CntFP.mcntFPstrB_NAME(F中止) = "中止"
        CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        CntFP.mcntFPcolFColor(F中止) = Color.Red
        
        '印刷
        CntFP.mcntFPintF_FUNC(F印刷) = True
        CntFP.mcntFPstrL_NAME(F印刷) = "F" & F印刷
        CntFP.mcntFPstrB_NAME(F印刷) = "印刷"
        CntFP.mcntFPcolBColor(F印刷) = gcolB表示
        CntFP.mcntFPcolFColor(F印刷) = gcolF表示
                
        '即印刷
        CntFP.mcntFPintF_FUNC(F即印刷) = True
        CntFP.mcntFPstrL_NAME(F即印刷) = "F" & F即印刷
        CntFP.mcntFPstrB_NAME(F即印刷) = "即印刷"
        CntFP.mcntFPcolBColor(F即印刷) = gcolB即印字
        CntFP.mcntFPcolFColor(F即印刷) = gcolF即印字
        
        'ＰＤＦ
        CntFP.mcntFPintF_FUNC(FＰＤＦ) = True
        CntFP.mcntFPstrL_NAME(FＰＤＦ) = "F" & FＰＤＦ
        CntFP.mcntFPstrB_NAME(FＰＤＦ) = "ＰＤＦ"
        CntFP.mcntFPcolBColor(FＰＤＦ) = gcolBＰＤＦ
        CntFP.mcntFPcolFColor(FＰＤＦ) = gcolFＰＤＦ

        'CSV作成
        CntFP.mcntFPintF_FUNC(FＣＳＶ) = True
        CntFP.mcntFPstrL_NAME(FＣＳＶ) = "F" & FＣＳＶ
        CntFP.mcntFPstrB_NAME(FＣＳＶ) = "ＣＳＶ"
        CntFP.mcntFPcolBColor(FＣＳＶ) = gcolBＣＳＶ
        CntFP.mcntFPcolFColor(FＣＳＶ) = gcolFＣＳＶ
        
        CntFP.cntsubFP_Disp(1)
        
        ' Runs last so the header and keys are visible first.
        sub画面初期化()
        
        Me.Cursor = Cursors.Default

    End Sub
    
    ''' <summary>
    ''' Runs with the key number from the panel event or from the form's KeyDown. A new report
    ''' dialog is created on each call even when the key does not use it, and the grid regains focus
    ''' after every action.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        Dim FrmRptPrint As New mFrmRptPrint
        Dim intret As Integer

        Me.Cursor = Cursors.WaitCursor
        
        Select Case e
            
            Case F終了  'F1:戻る
                Me.Close()

            Case F印刷  'F5:印刷
                ' The report form is told what to do through this shared global: 1 for F5, 2 for
                ' F6 and 3 for PDF, always set just before ShowDialog.
                gintPrintType = 1
                FrmRptPrint.ShowDialog()
                FrmRptPrint.Dispose()
                FrmRptPrint = Nothing
            
            Case F即印刷  'F6:即印刷
                ' Message 24 is put on the panel and painted with Refresh before the modal dialog
                ' blocks, then message 25 replaces it once the dialog closes.
                If gobjCommDB.FncGET_MSG(24, 24) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                CntFP.Refresh()
                gintPrintType = 2
                FrmRptPrint.ShowDialog()
                FrmRptPrint.Dispose()
                FrmRptPrint = Nothing

                If gobjCommDB.FncGET_MSG(25, 25) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                CntFP.Refresh()

            Case FＰＤＦ
                ' After message 28 is shown, the destination file is chosen first. Only a status
                ' of 0 opens the report dialog with type 3; cancel or a bad file name stops here
                ' with the message that subPDFバイヤー_Out left on the panel.
                If gobjCommDB.FncGET_MSG(28, 28) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                intret = subPDFバイヤー_Out()
                If intret = 0 Then
                    gintPrintType = 3
                    FrmRptPrint.ShowDialog()
                    FrmRptPrint.Dispose()
                    FrmRptPrint = Nothing
                End If

            Case FＣＳＶ
                subCSVバイヤー書出処理()
                ' Whatever message the export left on the panel is replaced with an empty one
                ' before this redisplay.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            
        End Select

        dgvMAIN.Focus()

        Me.Cursor = Cursors.Default

        e = 0

    End Sub
    
    Private Sub sub画面初期化()

        Dim intKISETU_Fm As Integer
        Dim intKISETU_To As Integer

        ' CInt throws InvalidCastException when either season box on the print-range form is empty
        ' or not numeric, so those boxes must hold whole numbers before this form is shown.
        intKISETU_Fm = CInt(gFrmプリント範囲.txt季節From.Text)
        intKISETU_To = CInt(gFrmプリント範囲.txt季節To.Text)

    End Sub

    ''' <summary>
    ''' Runs the CSV export: shows message 26, sets the dialog title, starting folder and default
    ''' name, lets pfcCSV_Write_Main pick the file, then maps status 0, 1, 2 and any other value to
    ''' messages 27, 21, 22 and 20.
    ''' </summary>
    Private Sub subCSVバイヤー書出処理()

        Dim strHeadTitle As String
        Dim intrc As Integer

        strHeadTitle = CntHP.mcntHP_NAME(0)

        If gobjCommDB.FncGET_MSG(26, 26) = True Then
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
        End If
        CntFP.cntsubFP_Disp(5)

        gobjCommDB.mstrCSV_Write_Title = strHeadTitle & "ＣＳＶ書出し"

        ' A setting of 1 starts the dialog in the folder used by the last successful CSV export;
        ' any other value uses the configured default folder.
        If gintIniCSV_WRITE_Last = 1 Then
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If
        ' The default name is the header title, an underscore and the program ID, so a title "X"
        ' with program ID "P01" gives "X_P01.csv".
        gobjCommDB.mstrCSV_Write_Name = strHeadTitle & "_" & gstrPGMID & ".csv"
        gobjCommDB.mstrCSV_Write_Filter = "CSVファイル(*.csv)|*.CSV"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".CSV"

        gobjCommDB.pfcCSV_Write_Main()

        intrc = gobjCommDB.mintCSV_Write_Status
        Select Case intrc

            Case 0  'OK
                ' Rows are written only after the header and title lines succeed. A failed write
                ' shows message 20 in a box instead.
                If fncCSV_Write_Head() = True Then
                    If fncCSV_Write_Item() = True Then
                        If gobjCommDB.FncGET_MSG(27, 27) = True Then
                            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                        End If
                        CntFP.cntsubFP_Disp(5)
                        ' The folder is remembered only after the header, title and all rows were
                        ' written; a failure or cancel keeps the previous one.
                        gstrIniCSV_WRITE_PATHLast = gobjCommDB.mstrCSV_Write_Path
                    End If
                End If
            Case 1  'Cancel
                If gobjCommDB.FncGET_MSG(21, 21) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
            Case 2  'ファイル指定不備
                If gobjCommDB.FncGET_MSG(22, 22) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
            Case Else   'NG
                If gobjCommDB.FncGET_MSG(20, 20) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
        End Select

    End Sub

    ''' <summary>
    ''' Writes the first line, the screen title with the program ID in brackets, ending in CrLf.
    ''' This first write passes False and all later writes pass True. The result stays at the
    ''' Boolean default False when this write fails, so the title line is then not attempted. Any
    ''' failure here shows message 20 in a box; fncCSV_Write_Item is not called.
    ''' </summary>
    Private Function fncCSV_Write_Head() As Boolean

        Dim strRecode As String

        strRecode = CntHP.mcntHP_NAME(0) & "(" & gstrPGMID & ")" & ControlChars.CrLf
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, False, strRecode) = True Then
            fncCSV_Write_Head = fncCSV_Write_Title()
        End If

        If fncCSV_Write_Head = False Then
            If gobjCommDB.FncGET_MSG(20, 20) = True Then
                MsgBox(gobjCommDB.mstrMsg_1)
            End If
        End If

    End Function

    Private Function fncCSV_Write_Title() As Boolean

        Dim strRecode As String = ""
        Dim intI As Integer = 1

        fncCSV_Write_Title = True

        ' Every name is followed by a comma, giving 16 fields from element 1 of the header array
        ' and a trailing comma at the end of the line.
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm1 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm2 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm3 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm4 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm5 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm6 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm7 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm8 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm9 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm10 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm11 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm12 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm13 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm14 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm15 & ","
        strRecode = strRecode & gudt帳票ヘッダー項目Data(intI).mstrHeaderNm16 & ","
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strRecode) = True Then

        Else
            fncCSV_Write_Title = False
        End If

    End Function

    ''' <summary>
    ''' Writes the totals line, then one line per main row, 16 fields each. Row 0 of gdtbTotal must
    ''' exist and every read column must be non-null, because CDec and CLng throw
    ''' InvalidCastException on DBNull. The loop stops at the first failed write and returns False,
    ''' and message 20 is shown once in a box.
    ''' </summary>
    Private Function fncCSV_Write_Item() As Boolean

        Dim intI As Integer
        Dim drD As DataRow
        Dim drT As System.Data.DataRow
        Dim strRecode As String = ""

        fncCSV_Write_Item = True

        drT = gdtbTotal.Rows(0)
        strRecode = ""
        ' The totals line leaves the first column blank because it has no buyer code. Each amount
        ' is followed by ",," so its ratio column stays empty. The line keeps the 16 columns of
        ' the detail lines: blank, name, amount, blank, and so on, then the last four rates.
        strRecode &= ","
        strRecode &= CStr(drT.Item("TNM")) & ","
        ' The "0" format prints whole numbers and "0.0" one decimal place, so 1234.56 is written
        ' as 1235 and 12.34 as 12.3.
        strRecode &= Format(CDec(drT.Item("U_URKEI")), "0") & ",,"
        strRecode &= Format(CDec(drT.Item("U_SORI")), "0") & ",,"
        strRecode &= Format(CDec(drT.Item("S_UKEI")), "0") & ",,"
        strRecode &= Format(CDec(drT.Item("Z_UKEI")), "0") & ",,"
        strRecode &= Format(CDec(drT.Item("U_OFF")), "0") & ",,"
        strRecode &= Format(CDec(drT.Item("U_OFFR")), "0.0") & ","
        strRecode &= Format(CDec(drT.Item("U_SORIR")), "0.0") & ","
        strRecode &= Format(CDec(drT.Item("KAITEN")), "0.0") & ","
        strRecode &= Format(CDec(drT.Item("SYOUKA")), "0.0") & ","
        If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strRecode) = True Then
            For intI = 0 To gdtbMain.Rows.Count - 1
                drD = gdtbMain.Rows(intI)
                strRecode = ""
                ' The code is written without leading zeros, since "0" pads only to one digit.
                strRecode = strRecode & Format(CLng(drD.Item("TANTO")), "0") & ","
                strRecode = strRecode & CStr(drD.Item("TNM")) & ","
                strRecode = strRecode & Format(CDec(drD.Item("U_URKEI")), "0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("U_HI")), "0.0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("U_SORI")), "0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("SO_HI")), "0.0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("S_UKEI")), "0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("SI_HI")), "0.0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("Z_UKEI")), "0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("Z_HI")), "0.0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("U_OFF")), "0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("R_HI")), "0.0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("U_OFFR")), "0.0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("U_SORIR")), "0.0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("KAITEN")), "0.0") & ","
                strRecode = strRecode & Format(CDec(drD.Item("SYOUKA")), "0.0") & ","


                If gobjCommDB.pfcCSV_Write_Item(gstrPGMID, True, strRecode) = True Then
                Else
                    fncCSV_Write_Item = False
                    Exit For
                End If
            Next
        Else
            fncCSV_Write_Item = False
        End If

        If fncCSV_Write_Item = False Then
            If gobjCommDB.FncGET_MSG(20, 20) = True Then
                MsgBox(gobjCommDB.mstrMsg_1)
            End If
        End If

    End Function


    ''' <summary>
    ''' Chooses the PDF destination using the same dialog setup as the CSV export, but with a .PDF
    ''' name and filter; nothing is written here. The raw status is returned so the caller can go on
    ''' only on 0. Messages differ from CSV: 29 on success and 23 on a bad file name. The last-used
    ''' folder is not updated here.
    ''' </summary>
    Private Function subPDFバイヤー_Out() As Integer
        '呼出し元ではちゃんとメッセージ等の対応を組んでください。
        Dim strHeadTitle As String
        Dim intrc As Integer

        strHeadTitle = CntHP.mcntHP_NAME(0)

        gobjCommDB.mstrCSV_Write_Title = strHeadTitle & "ＰＤＦ書出し"

        If gintIniCSV_WRITE_Last = 1 Then
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATHLast
        Else
            gobjCommDB.mstrCSV_Write_Path = gstrIniCSV_WRITE_PATH
        End If
        gobjCommDB.mstrCSV_Write_Name = strHeadTitle & "_" & gstrPGMID & ".PDF"
        gobjCommDB.mstrCSV_Write_Filter = "PDFファイル(*.pdf)|*.PDF"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".PDF"

        gobjCommDB.pfcCSV_Write_Main()
        intrc = gobjCommDB.mintCSV_Write_Status
        Select Case intrc

            Case 0  'OK
                If gobjCommDB.FncGET_MSG(29, 29) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)

            Case 1  'Cancel
                If gobjCommDB.FncGET_MSG(21, 21) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
            Case 2  'ファイル指定不備
                If gobjCommDB.FncGET_MSG(23, 23) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
            Case Else   'NG
                If gobjCommDB.FncGET_MSG(20, 20) = True Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
        End Select

        subPDFバイヤー_Out = intrc

    End Function

End Class

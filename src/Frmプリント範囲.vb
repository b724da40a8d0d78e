''' <summary>
''' Collects the sort choice and a season range. On F12 it checks the season boxes, fills gdtbMain
''' with the BUYER rows in the chosen order and gdtbTotal with a copy of TOTAL, then opens the
''' ranking form modally. Load fills the header and enables only F1 and F12 on the key panel.
''' Keyboard F-keys and panel buttons both reach CntFP_cntFkey_Down as the same numbers, so each key
''' acts the same either way.
''' </summary>
Public Class Frmプリント範囲

    'ファンクションキーの定数
    Private Const F終了 As Integer = 1
    Private Const F実行 As Integer = 12

    Private Sub Frmプリント範囲_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.F1 To Keys.F24
                ' Keys.F1 to Keys.F24 are consecutive values, so F12 gives 12; numbers with no
                ' matching constant do nothing in the handler.
                CntFP_cntFkey_Down(e.KeyCode - Keys.F1 + 1)
                System.Windows.Forms.Application.DoEvents()

        End Select

    End Sub

    Private Sub Frmプリント範囲_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '画面タイトルの設定
        Me.Text = gstrPGMID & Space(1) & gHeaderTitle

        lbl店舗NmFrom.Text = ConfigurationManager.AppSettings("TENPO_NAME")

        'ヘッダーの設定
        CntHP.mcntHP_Init()
        CntHP.mcntHP_NAME(0) = gHeaderTitle
        CntHP.mcntHP_NAME(1) = lbl店舗NmFrom.Text
        CntHP.mcntHP_NAME(2) = Format(Now, "yyyy/MM/dd")
        CntHP.mcntHP_Disp()

        CntFP.mcntFP_Init()

        ' Index 0 is the panel-wide switch; a button is enabled only when this and its own flag
        ' are both True.
        CntFP.mcntFPintF_FUNC(0) = True

        '終了
        CntFP.mcntFPintF_FUNC(F終了) = True
        CntFP.mcntFPstrL_NAME(F終了) = "F" & F終了
        CntFP.mcntFPstrB_NAME(F終了) = "終了"
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        '実行
        CntFP.mcntFPintF_FUNC(F実行) = True
        CntFP.mcntFPstrL_NAME(F実行) = "F" & F実行
        CntFP.mcntFPstrB_NAME(F実行) = "実行"
        CntFP.mcntFPcolBColor(F実行) = Color.LightSkyBlue
        CntFP.mcntFPcolFColor(F実行) = Color.Black

        ' Mode 1 copies the arrays set above onto the buttons; until then they keep the blank,
        ' disabled state that mcntFP_Init left.
        CntFP.cntsubFP_Disp(1)

    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        Select Case e

            Case F終了  'F1:終了
                Me.Close()

            Case F実行  'F12:実行
                sub実行()

        End Select

    End Sub

    ''' <summary>
    ''' Checks the seasons, fills gdtbMain in the chosen order and gdtbTotal, and shows the ranking.
    ''' </summary>
    Private Sub sub実行()

        Dim intKISETU As Integer
        Dim strSort As String

        ' The ranking screen converts both season fields with CInt.
        If Not Integer.TryParse(txt季節From.Text, intKISETU) OrElse Not Integer.TryParse(txt季節To.Text, intKISETU) Then
            ' When the MSG table has message 30 its text is loaded; otherwise whatever
            ' mcntFPstrMsg already held is shown again.
            If gobjCommDB.FncGET_MSG(30, 30) = True Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            txt季節From.Focus()
            Exit Sub
        End If

        ' Example: rbn1_2 checked and rbn3_1 not checked gives the sort string "U_SORI ASC".
        If rbn1_1.Checked = True Then
            strSort = "U_URKEI"
        ElseIf rbn1_2.Checked = True Then
            strSort = "U_SORI"
        Else
            strSort = "S_UKEI"
        End If
        If rbn3_1.Checked = True Then
            strSort = strSort & " DESC"
        Else
            strSort = strSort & " ASC"
        End If

        Dim dvMain As New DataView(gobjCommDB.FncGET_TABLE("BUYER"))
        dvMain.Sort = strSort
        ' ToTable copies the rows in the view's sort order into a new table, so gdtbMain is
        ' separate from the loaded BUYER table.
        gdtbMain = dvMain.ToTable()
        gdtbTotal = gobjCommDB.FncGET_TABLE("TOTAL").Copy()

        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

        ' A new ranking form is made on each run, and ShowDialog returns only when that form
        ' closes.
        gFrmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ = New Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ
        gFrmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ.ShowDialog()

    End Sub

End Class

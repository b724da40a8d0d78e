''' <summary>
''' The program's globals and its start.
''' </summary>
Module modMain

    '帳票ヘッダー項目（ページIDごとの見出し）
    Public Structure 帳票ヘッダー項目
        ''' <summary>
        ''' One heading per NM1 to NM16 column of the HEADER table, filled in sub初期処理.
        ''' </summary>
        Public mstrHeaderNm1 As String
        Public mstrHeaderNm2 As String
        Public mstrHeaderNm3 As String
        Public mstrHeaderNm4 As String
        Public mstrHeaderNm5 As String
        Public mstrHeaderNm6 As String
        Public mstrHeaderNm7 As String
        Public mstrHeaderNm8 As String
        Public mstrHeaderNm9 As String
        Public mstrHeaderNm10 As String
        Public mstrHeaderNm11 As String
        Public mstrHeaderNm12 As String
        Public mstrHeaderNm13 As String
        Public mstrHeaderNm14 As String
        Public mstrHeaderNm15 As String
        Public mstrHeaderNm16 As String
    End Structure

    ''' <summary>
    ''' Frmプリント範囲 replaces both tables on each run: gdtbMain with the sorted BUYER rows and
    ''' gdtbTotal with a copy of TOTAL.
    ''' </summary>
    Public gdtbMain As DataTable
    Public gdtbTotal As DataTable

    Public gstrPGMID As String = "SK5122"
    Public gHeaderTitle As String = "バイヤーランキング"
    Public gstrVER As String

    Public gFrmプリント範囲 As Frmプリント範囲
    Public gFrmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ As Frmﾊﾞｲﾔｰﾗﾝｷﾝｸﾞ
    Public gobjCommDB As clsCommDB.mclsCommDB
    ''' <summary>
    ''' Set by mFrmRptPrint to its own key panel when it is shown.
    ''' </summary>
    Public gcntFP As cntFkeyPanel.cntFkeyPanel

    ' 1 印刷, 2 即印刷, 3 ＰＤＦ
    Public gintPrintType As Integer

    ''' <summary>
    ''' Read from the application settings at startup; the last path starts out equal to the
    ''' configured path.
    ''' </summary>
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String

    'ファンクションキーの色
    Public gcolB表示 As Color = Color.LightSkyBlue
    Public gcolF表示 As Color = Color.Black
    Public gcolB即印字 As Color = Color.LightGreen
    Public gcolF即印字 As Color = Color.Black
    Public gcolBＰＤＦ As Color = Color.Khaki
    Public gcolFＰＤＦ As Color = Color.Black
    Public gcolBＣＳＶ As Color = Color.Plum
    Public gcolFＣＳＶ As Color = Color.Black

    ''' <summary>
    ''' Elements 0 and 1 only, indexed by PAGE_ID. A HEADER row with any other PAGE_ID throws at the
    ''' With below, and a repeated PAGE_ID overwrites the earlier row.
    ''' </summary>
    Public gudt帳票ヘッダー項目Data(1) As 帳票ヘッダー項目

    ''' <summary>
    ''' The program runs until the condition form closes, because Application.Run returns then.
    ''' </summary>
    Public Sub Main()
        Application.EnableVisualStyles()
        sub初期処理()
        Application.Run(gFrmプリント範囲)
    End Sub

    ''' <summary>
    ''' Reads the settings and the report headings, and creates the condition screen.
    ''' </summary>
    Public Sub sub初期処理()

        gstrVER = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        gstrIniCSV_WRITE_PATH = ConfigurationManager.AppSettings("CSV_WRITE_PATH")
        ' CInt throws when the setting is text that is not a number.
        gintIniCSV_WRITE_Last = CInt(ConfigurationManager.AppSettings("CSV_WRITE_LAST"))
        gstrIniCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATH

        ' The constructor reads the database file, so this must precede the HEADER loop and every
        ' form that uses gobjCommDB.
        gobjCommDB = New clsCommDB.mclsCommDB

        For Each row As DataRow In gobjCommDB.FncGET_TABLE("HEADER").Rows
            ' With on an array element of a structure assigns the fields in place. CStr throws on
            ' DBNull, so each NM column needs a value.
            With gudt帳票ヘッダー項目Data(CInt(row("PAGE_ID")))
                .mstrHeaderNm1 = CStr(row("NM1"))
                .mstrHeaderNm2 = CStr(row("NM2"))
                .mstrHeaderNm3 = CStr(row("NM3"))
                .mstrHeaderNm4 = CStr(row("NM4"))
                .mstrHeaderNm5 = CStr(row("NM5"))
                .mstrHeaderNm6 = CStr(row("NM6"))
                .mstrHeaderNm7 = CStr(row("NM7"))
                .mstrHeaderNm8 = CStr(row("NM8"))
                .mstrHeaderNm9 = CStr(row("NM9"))
                .mstrHeaderNm10 = CStr(row("NM10"))
                .mstrHeaderNm11 = CStr(row("NM11"))
                .mstrHeaderNm12 = CStr(row("NM12"))
                .mstrHeaderNm13 = CStr(row("NM13"))
                .mstrHeaderNm14 = CStr(row("NM14"))
                .mstrHeaderNm15 = CStr(row("NM15"))
                .mstrHeaderNm16 = CStr(row("NM16"))
            End With
        Next

        ' Created here but shown only when Main passes it to Application.Run.
        gFrmプリント範囲 = New Frmプリント範囲

    End Sub

End Module

''' <summary>
''' The print form. By gintPrintType: 1 shows the report (F5 prints it), 2 prints it, 3 writes
''' it as a PDF to gobjCommDB.mstrCSV_Write_File_Name.
''' </summary>
Public Class mFrmRptPrint

    'ファンクションキーの定数
    Private Const F終了 As Integer = 1
    Private Const F印刷 As Integer = 5

    ''' <summary>
    ''' The report is built once in Shown and kept here, so each F5 prints the same document without
    ''' running it again.
    ''' </summary>
    Private mrptOut As Rptバイヤー_Out

    Private Sub mFrmRptPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.F1 To Keys.F24
                ' Maps F1 to F24 onto 1 to 24, the same numbers the panel buttons raise.
                CntFP_cntFkey_Down(e.KeyCode - Keys.F1 + 1)
                System.Windows.Forms.Application.DoEvents()

        End Select

    End Sub

    Private Sub mFrmRptPrint_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Me.Text = gstrPGMID & Space(1) & gHeaderTitle
        Me.Cursor = Cursors.WaitCursor

        CntFP.mcntFP_Init()
        ' From here on, other code reaches this form's key panel through gcntFP.
        gcntFP = CntFP

        '印刷連番
        If gobjCommDB.mintPrintSEQ_999 >= 999 Then
            gobjCommDB.mintPrintSEQ_999 = 1
        Else
            gobjCommDB.mintPrintSEQ_999 = gobjCommDB.mintPrintSEQ_999 + 1
        End If

        mrptOut = New Rptバイヤー_Out
        ' The report is laid out before the type is checked, so all three types use the same
        ' document.
        mrptOut.Run()

        Me.Cursor = Cursors.Default

        ' For any other gintPrintType the report is built, but the key panel stays blank and
        ' disabled.
        Select Case gintPrintType

            Case 1  '印刷（プレビュー）
                Viewer1.Document = mrptOut.Document

                CntFP.mcntFPintF_FUNC(0) = True

                '戻る
                CntFP.mcntFPintF_FUNC(F終了) = True
                CntFP.mcntFPstrL_NAME(F終了) = "F" & F終了
                CntFP.mcntFPstrB_NAME(F終了) = "戻る"
                CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
                CntFP.mcntFPcolFColor(F終了) = Color.Black

                '印刷
                CntFP.mcntFPintF_FUNC(F印刷) = True
                CntFP.mcntFPstrL_NAME(F印刷) = "F" & F印刷
                CntFP.mcntFPstrB_NAME(F印刷) = "印刷"
                CntFP.mcntFPcolBColor(F印刷) = gcolB表示
                CntFP.mcntFPcolFColor(F印刷) = gcolF表示

                CntFP.cntsubFP_Disp(1)

            Case 2  '即印刷
                mrptOut.Document.Print()
                Me.Close()

            Case 3  'ＰＤＦ
                ' The target is the file name last chosen through pfcCSV_Write_Main, so that
                ' dialog must have run before type 3 is used.
                Dim objPdf As New DataDynamics.ActiveReports.Export.Pdf.PdfExport
                objPdf.Export(mrptOut.Document, gobjCommDB.mstrCSV_Write_File_Name)
                Me.Close()

        End Select

    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down

        Select Case e

            Case F終了  'F1:戻る
                Me.Close()

            Case F印刷  'F5:印刷
                ' The wait cursor stays until Print returns.
                Me.Cursor = Cursors.WaitCursor
                mrptOut.Document.Print()
                Me.Cursor = Cursors.Default

        End Select

    End Sub

End Class

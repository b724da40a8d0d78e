Namespace clsCommDB

    ''' <summary>
    ''' The common DB class: messages, named tables of the database file, the CSV/PDF file choice
    ''' and the CSV writer, and the print sequence number.
    ''' </summary>
    Public Class mclsCommDB

        Public mstrMsg_1 As String

        Public mstrCSV_Write_Title As String
        Public mstrCSV_Write_Path As String
        Public mstrCSV_Write_Name As String
        Public mstrCSV_Write_Filter As String
        Public mstrCSV_Write_Filter_Chk As String
        Public mstrCSV_Write_File_Name As String
        ' 0 chosen, 1 cancelled, 2 wrong extension, 9 the dialog failed
        Public mintCSV_Write_Status As Integer

        '印刷連番（999の次は1）
        Public mintPrintSEQ_999 As Integer

        Private mdsDB As New DataSet

        Public Sub New()
            mdsDB.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("DB_FILE")))
        End Sub

        Public Function FncGET_TABLE(ByVal strName As String) As DataTable
            Return mdsDB.Tables(strName)
        End Function

        ''' <summary>
        ''' Puts the text of message intFrom into mstrMsg_1. False when the table has none.
        ''' </summary>
        Public Function FncGET_MSG(ByVal intFrom As Integer, ByVal intTo As Integer) As Boolean
            For Each row As DataRow In mdsDB.Tables("MSG").Rows
                If CInt(row("MSG_NO")) = intFrom Then
                    mstrMsg_1 = CStr(row("MSG_TEXT"))
                    Return True
                End If
            Next
            Return False
        End Function

        Public Sub pfcCSV_Write_Main()
            Try
                Using dlg As New SaveFileDialog
                    dlg.Title = mstrCSV_Write_Title
                    dlg.InitialDirectory = mstrCSV_Write_Path
                    dlg.FileName = mstrCSV_Write_Name
                    dlg.Filter = mstrCSV_Write_Filter
                    If dlg.ShowDialog() <> DialogResult.OK Then
                        mintCSV_Write_Status = 1
                        Exit Sub
                    End If
                    mstrCSV_Write_File_Name = dlg.FileName
                    mstrCSV_Write_Path = Path.GetDirectoryName(dlg.FileName)
                    If dlg.FileName.EndsWith(mstrCSV_Write_Filter_Chk, StringComparison.OrdinalIgnoreCase) Then
                        mintCSV_Write_Status = 0
                    Else
                        mintCSV_Write_Status = 2
                    End If
                End Using
            Catch ex As Exception
                mintCSV_Write_Status = 9
            End Try
        End Sub

        ''' <summary>
        ''' Writes strRecode and a line end to the chosen file in Shift_JIS: a new file when
        ''' blnAppend is False, appended when True.
        ''' </summary>
        Public Function pfcCSV_Write_Item(ByVal strPGMID As String, ByVal blnAppend As Boolean, ByVal strRecode As String) As Boolean
            Try
                Using sw As New StreamWriter(mstrCSV_Write_File_Name, blnAppend, Encoding.GetEncoding("shift_jis"))
                    sw.Write(strRecode & ControlChars.CrLf)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class

End Namespace

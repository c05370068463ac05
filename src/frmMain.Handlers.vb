' Event handlers for the main window, working on the session rows in ListView2. Column 1 of each
' row holds the start time, column 2 the end time and column 3 the duration text. The handlers
' print the month chosen in cmbMonth as a 24-hour bar chart, export the rows to CSV, answer menu
' commands, and keep window geometry and the ten-entry file history in the ini file. Load creates
' the list columns before Shown, drag-drop or the month and selection handlers call Fun_FileInput,
' Fun_PCLogStEd and Fun_Graph to fill and redraw the view.
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " 印刷機能 "
    ''' <summary>
    ''' Draws one page for the month in cmbMonth. Each day is a 25-pixel row starting at y 100. The
    ''' bar chart runs from x 120, where 400 pixels span 24 hours. The list of time ranges sits at x
    ''' 530, and the day's total is right-aligned at x 770. Any runtime error jumps to Err_Exit,
    ''' which logs it and cancels printing.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        On Error GoTo Err_Exit

        Dim OriginX As Single = 0 'X軸の印刷原点
        Dim OriginY As Single = 0 'Y軸の印刷原点
        Dim PrintStr As String 'メッセージ
        Dim PrintFont, PrintFont2 As System.Drawing.Font 'メッセージのフォント
        Dim PrintBrush As System.Drawing.Brush 'メッセージの色
        Dim PrintPen, PrintPenNor, PrintPenSel As System.Drawing.Pen 'ペン
        Dim PrintTotalTimeSpan As TimeSpan

        Dim StartDate As DateTime = CDate(cmbMonth.Text & "01日")
        ' One month after the start, minus one day, gives the last day of the month. For February
        ' 2024 that is the 29th, so EndDate.Day is the row count used for the grid height and the
        ' footer position.
        Dim EndDate As DateTime = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, StartDate))

        PrintFont = New System.Drawing.Font("MS UI Gothic", 12, FontStyle.Regular)
        PrintStr = StartDate.ToString("yyyy年M月")
        ' Centres the title by subtracting its measured width from the page width and halving the
        ' difference.
        e.Graphics.DrawString(PrintStr, PrintFont, Brushes.Black, OriginX + (e.PageBounds.Width - e.Graphics.MeasureString(PrintStr, PrintFont).Width) / 2, OriginY + 40)

        PrintFont.Dispose()
        PrintFont = New System.Drawing.Font("MS UI Gothic", 10, FontStyle.Regular)
        ' Each part is added only when its option flag is set, and the user name gets two leading
        ' spaces. The result is right-aligned so it ends at x 770.
        PrintStr = IIf(mdlMain.blnPrintPCName, mdlMain.strPrintPCName, "") & _
                   IIf(mdlMain.blnPrintUserName, "  " & mdlMain.strPrintUserName, "")
        e.Graphics.DrawString(PrintStr, PrintFont, Brushes.Black, OriginX + 770 - e.Graphics.MeasureString(PrintStr, PrintFont).Width, OriginY + 55)

        '枠線
        PrintPen = New System.Drawing.Pen(Color.Silver, 1)
        ' Draws five vertical grid lines, 100 pixels apart, for 0, 6, 12, 18 and 24 hours. Each
        ' runs from y 90 down to the bottom of the last day row: 100 + days × 25.
        e.Graphics.DrawLine(PrintPen, OriginX + 120 + 0, OriginY + 100 - 10, OriginX + 120 + 0, OriginY + 100 + EndDate.Day * 25 + 0)
        e.Graphics.DrawLine(PrintPen, OriginX + 120 + 100, OriginY + 100 - 10, OriginX + 120 + 100, OriginY + 100 + EndDate.Day * 25 + 0)
        e.Graphics.DrawLine(PrintPen, OriginX + 120 + 200, OriginY + 100 - 10, OriginX + 120 + 200, OriginY + 100 + EndDate.Day * 25 + 0)
        e.Graphics.DrawLine(PrintPen, OriginX + 120 + 300, OriginY + 100 - 10, OriginX + 120 + 300, OriginY + 100 + EndDate.Day * 25 + 0)
        e.Graphics.DrawLine(PrintPen, OriginX + 120 + 400, OriginY + 100 - 10, OriginX + 120 + 400, OriginY + 100 + EndDate.Day * 25 + 0)
        PrintPen.Dispose()
        PrintStr = "0"
        ' Each hour label is centred on its grid line by shifting left by half its measured width.
        e.Graphics.DrawString(PrintStr, PrintFont, Brushes.Black, OriginX + 120 + 0 - e.Graphics.MeasureString(PrintStr, PrintFont).Width / 2, OriginY + 70)
        PrintStr = "6"
        e.Graphics.DrawString(PrintStr, PrintFont, Brushes.Black, OriginX + 120 + 100 - e.Graphics.MeasureString(PrintStr, PrintFont).Width / 2, OriginY + 70)
        PrintStr = "12"
        e.Graphics.DrawString(PrintStr, PrintFont, Brushes.Black, OriginX + 120 + 200 - e.Graphics.MeasureString(PrintStr, PrintFont).Width / 2, OriginY + 70)
        PrintStr = "18"
        e.Graphics.DrawString(PrintStr, PrintFont, Brushes.Black, OriginX + 120 + 300 - e.Graphics.MeasureString(PrintStr, PrintFont).Width / 2, OriginY + 70)
        PrintStr = "24"
        e.Graphics.DrawString(PrintStr, PrintFont, Brushes.Black, OriginX + 120 + 400 - e.Graphics.MeasureString(PrintStr, PrintFont).Width / 2, OriginY + 70)

        ' Both pens are 10 pixels wide, so each bar fills most of its 25-pixel day row. The second
        ' pen marks the row selected in ListView2.
        PrintPenNor = New System.Drawing.Pen(mdlMain.clrGraphColorNor, 10)
        PrintPenSel = New System.Drawing.Pen(mdlMain.clrGraphColorSel, 10)

        '最新の起動日時をセット
        Dim MaxStartDate As DateTime
        ' The latest activity comes from the last row: its end time if that parses as a date,
        ' otherwise its start time. With no rows, index -1 raises an error that is handled at
        ' Err_Exit.
        If IsDate(ListView2.Items(ListView2.Items.Count - 1).SubItems(2).Text) Then
            MaxStartDate = CDate(ListView2.Items(ListView2.Items.Count - 1).SubItems(2).Text)
        Else
            MaxStartDate = CDate(ListView2.Items(ListView2.Items.Count - 1).SubItems(1).Text)
        End If

        Dim TargetDate As DateTime
        Dim PrintHM As String
        Dim TargetHour As String
        Dim TargetEndHour As String
        Dim BfTimeSpan, AfTimeSpan, PrintTimeSpan As TimeSpan

        ' Up to 31 iterations; the month check below stops early for shorter months. In a 30-day
        ' month, lngI = 30 lands on the 1st of the next month and exits.
        For lngI As Integer = 0 To 30
            TargetDate = DateAdd(DateInterval.Day, lngI, StartDate)

            PrintHM = ""
            ' Assigning Nothing gives a zero TimeSpan, so each day's total starts from 0:00.
            PrintTimeSpan = Nothing
            If TargetDate.Month <> StartDate.Month Then Exit For

            ' With vbSunday as the first day, Weekday returns 1 for Sunday (red) and 7 for
            ' Saturday (blue).
            Select Case Weekday(TargetDate, vbSunday)
                Case 1
                    PrintBrush = Brushes.Red
                Case 7
                    PrintBrush = Brushes.Blue
                Case Else
                    PrintBrush = Brushes.Black
            End Select
            PrintStr = TargetDate.ToString("M/d (ddd)")
            ' Day labels are right-aligned to end at x 110, just left of the chart.
            e.Graphics.DrawString(PrintStr, PrintFont, PrintBrush, OriginX + 110 - e.Graphics.MeasureString(PrintStr, PrintFont).Width, OriginY + 100 + lngI * 25)

            ' Dates are compared as zero-padded "yyyy/MM/dd" strings, whose text order matches
            ' calendar order. Days after the latest activity get only their label: no ranges and
            ' no total.
            If MaxStartDate.ToString("yyyy/MM/dd") >= TargetDate.ToString("yyyy/MM/dd") Then
                For lngIndex As Integer = 0 To ListView2.Items.Count - 1
                    ' The scan relies on rows being in ascending start order. It stops at the
                    ' first row that starts after the target day.
                    If CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("yyyy/MM/dd") > TargetDate.ToString("yyyy/MM/dd") Then
                        Exit For
                    End If

                    '時間を入力していて起動日時のみの場合
                    If Not IsDate(ListView2.Items(lngIndex).SubItems(2).Text) Then
                        If CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("yyyy/MM/dd") = TargetDate.ToString("yyyy/MM/dd") Then
                            TargetHour = CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("HH:mm:ss")
                            PrintHM = PrintHM & _
                                      CDate(TargetHour).ToString("H:mm") & "～" & IIf(ListView2.Items(lngIndex).SubItems(2).Text = "", "", "?:??") & ", "
                        End If
                        Continue For
                    End If

                    ' The row touches this day if it starts or ends on it. There are three cases:
                    ' it started on an earlier day (bar 0:00 to end), it runs past midnight (start
                    ' to 24:00), or it lies within the day.
                    If CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("yyyy/MM/dd") = TargetDate.ToString("yyyy/MM/dd") Or _
                       CDate(ListView2.Items(lngIndex).SubItems(2).Text).ToString("yyyy/MM/dd") = TargetDate.ToString("yyyy/MM/dd") Then
                        If CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("yyyy/MM/dd") < TargetDate.ToString("yyyy/MM/dd") Then
                            TargetHour = "00:00:00"
                            TargetEndHour = CDate(ListView2.Items(lngIndex).SubItems(2).Text).ToString("HH:mm:ss")
                        Else
                            If TargetDate.ToString("yyyy/MM/dd") < CDate(ListView2.Items(lngIndex).SubItems(2).Text).ToString("yyyy/MM/dd") Then  '日付またぐ場合
                                TargetHour = CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("HH:mm:ss")
                                ' "1" marks "until midnight". TimeSpan.Parse reads it as one day,
                                ' so the bar ends at x 520. It also tells the code below to leave
                                ' out the end-time text.
                                TargetEndHour = "1"
                            Else
                                TargetHour = CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("HH:mm:ss")
                                TargetEndHour = CDate(ListView2.Items(lngIndex).SubItems(2).Text).ToString("HH:mm:ss")
                            End If
                        End If
                        'グラフ用
                        BfTimeSpan = TimeSpan.Parse(TargetHour)
                        AfTimeSpan = TimeSpan.Parse(TargetEndHour)
                        If mdlMain.blnGraphSelColor AndAlso ListView2.SelectedItems.Count = 1 AndAlso _
                            ListView2.Items(lngIndex).SubItems(1).Text = ListView2.SelectedItems(0).SubItems(1).Text Then
                            PrintPen = PrintPenSel
                        Else
                            PrintPen = PrintPenNor
                        End If
                        ' Times of day become fractions of a day. For example, 9:00 is 0.375 day,
                        ' so x = 120 + 400 × 0.375 = 270. The bar sits 8 pixels below the row's
                        ' text top.
                        e.Graphics.DrawLine(PrintPen, CSng(OriginX + 120 + (400 * BfTimeSpan.TotalDays)), OriginY + 100 + (lngI * 25) + 8, _
                                                      CSng(OriginX + 120 + (400 * AfTimeSpan.TotalDays)), OriginY + 100 + (lngI * 25) + 8)

                        ' A row that began on an earlier day shows no start time, giving text such
                        ' as "～7:30".
                        PrintHM = PrintHM & _
                                  IIf(CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("yyyy/MM/dd") < TargetDate.ToString("yyyy/MM/dd"), "", CDate(TargetHour).ToString("H:mm")) & "～"
                        If TargetEndHour <> "1" Then PrintHM = PrintHM & CDate(TargetEndHour).ToString("H:mm")
                        PrintHM = PrintHM & ", "
                        If TargetEndHour = "1" Then
                            ' Time to midnight is taken from the start minute, with seconds
                            ' zeroed. For example, 22:15:40 to the next 00:00 adds 1:45.
                            PrintTimeSpan = PrintTimeSpan + (CDate(DateAdd(DateInterval.Day, 1, TargetDate).ToString("yyyy/MM/dd 00:00:00")) - CDate(TargetDate.ToString("yyyy/MM/dd") & " " & CDate(TargetHour).ToString("HH:mm:00")))
                        Else
                            ' Seconds are dropped from both ends before subtracting. For example,
                            ' 9:00:50 to 10:30:10 counts as 1:30.
                            PrintTimeSpan = PrintTimeSpan + (CDate(TargetDate.ToString("yyyy/MM/dd") & " " & CDate(TargetEndHour).ToString("HH:mm:00")) - CDate(TargetDate.ToString("yyyy/MM/dd") & " " & CDate(TargetHour).ToString("HH:mm:00")))
                        End If
                    End If
                Next

                ' No row started or ended on this day. A row that started before it and ended
                ' after it covers the whole day.
                If PrintHM = "" Then
                    '入力日時の範囲外の場合の対応
                    For lngIndex As Integer = 0 To ListView2.Items.Count - 1
                        If IsDate(ListView2.Items(lngIndex).SubItems(2).Text) Then
                            ' Strict less-than and greater-than on both ends: a row touching the
                            ' day would already have set PrintHM above.
                            If CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("yyyy/MM/dd") < TargetDate.ToString("yyyy/MM/dd") And _
                               CDate(ListView2.Items(lngIndex).SubItems(2).Text).ToString("yyyy/MM/dd") > TargetDate.ToString("yyyy/MM/dd") Then  '日付またぐ場合
                                '最初の起動から次の日になるまで範囲
                                TargetHour = "00:00:00"
                                TargetEndHour = "1"
                                BfTimeSpan = TimeSpan.Parse(TargetHour)
                                AfTimeSpan = TimeSpan.Parse(TargetEndHour)

                                '0:00～24:00
                                If mdlMain.blnGraphSelColor AndAlso ListView2.SelectedItems.Count = 1 AndAlso _
                                    ListView2.Items(lngIndex).SubItems(1).Text = ListView2.SelectedItems(0).SubItems(1).Text Then
                                    PrintPen = PrintPenSel
                                Else
                                    PrintPen = PrintPenNor
                                End If
                                e.Graphics.DrawLine(PrintPen, CSng(OriginX + 120 + (400 * BfTimeSpan.TotalDays)), OriginY + 100 + (lngI * 25) + 8, CSng(OriginX + 120 + (400 * AfTimeSpan.TotalDays)), OriginY + 100 + (lngI * 25) + 8)

                                PrintHM = "0:00～24:00, "
                                PrintTimeSpan = TimeSpan.Parse("1")

                                Exit For
                            Else
                                ' Rows are in start order, so once one starts on or after the
                                ' target day, no later row can span it.
                                If CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("yyyy/MM/dd") >= TargetDate.ToString("yyyy/MM/dd") Then
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If

                ' Removes the ", " separator left after the last range.
                If PrintHM.EndsWith(", ") Then
                    PrintHM = Strings.Left(PrintHM, Len(PrintHM) - 2)
                End If
                PrintStr = PrintHM
                ' Fun_PrintSizeChg receives the page event, the range text, the base font and 200.
                ' Its returned font is used for the range column at x 530.
                PrintFont2 = Fun_PrintSizeChg(e, PrintStr, PrintFont, 200)
                e.Graphics.DrawString(PrintStr, PrintFont2, PrintBrush, OriginX + 530, OriginY + 100 + lngI * 25)

                ' Blank when the day has no ranges. "24:00" when the total is a full day, because
                ' "h" in the format shows only the hours component and would print 0:00. Blank for
                ' a zero total unless a range ends at 0:00. Otherwise h:mm, e.g. "1:30".
                PrintStr = IIf(PrintHM = "", "", _
                            IIf(PrintTimeSpan.Days = 1, "24:00", _
                            IIf(PrintTimeSpan.TotalHours = 0 AndAlso PrintHM.EndsWith("～0:00") = False, "", _
                            PrintTimeSpan.ToString("h\:mm"))))
                e.Graphics.DrawString(PrintStr, PrintFont, PrintBrush, OriginX + 770 - e.Graphics.MeasureString(PrintStr, PrintFont).Width, OriginY + 100 + lngI * 25)

                ' Only days up to the latest activity add to the monthly total.
                PrintTotalTimeSpan = PrintTotalTimeSpan + PrintTimeSpan
            End If
        Next

        ' Fix(TotalHours) keeps hours past 24. For example, 50 h 30 m prints "50:30 (2日 2:30)";
        ' the bracketed days form appears only when Days is non-zero.
        PrintStr = "合計:  " & Fix(PrintTotalTimeSpan.TotalHours) & ":" & PrintTotalTimeSpan.Minutes.ToString("00") & _
                    IIf(PrintTotalTimeSpan.Days = 0, "", _
                                  " (" & PrintTotalTimeSpan.Days & "日 " & PrintTotalTimeSpan.Hours & ":" & PrintTotalTimeSpan.Minutes.ToString("00") & ")")
        ' The total goes 10 pixels below the last day row, right-aligned at x 770.
        e.Graphics.DrawString(PrintStr, PrintFont, Brushes.Black, OriginX + 770 - e.Graphics.MeasureString(PrintStr, PrintFont).Width, OriginY + 100 + (EndDate.Day * 25) + 10)

        PrintStr = mdlMain.strPrintFreeInput
        ' The free text is placed at x 50, under the total, with the font Fun_PrintSizeChg returns
        ' for 720.
        PrintFont2 = Fun_PrintSizeChg(e, PrintStr, PrintFont, 720)
        e.Graphics.DrawString(PrintStr, PrintFont2, Brushes.Black, OriginX + 50, OriginY + 100 + (EndDate.Day * 25) + 30)
        PrintFont.Dispose()
        PrintPenNor.Dispose()
        PrintPenSel.Dispose()

        Exit Sub

' Each Dispose is guarded because the error may occur before a font or pen was created. e.Cancel =
' True ends the print job.
Err_Exit:
        Fun_ErrMsgLog("メイン画面_印刷エラー", "")
        If PrintFont IsNot Nothing Then PrintFont.Dispose()
        If PrintPenNor IsNot Nothing Then PrintPenNor.Dispose()
        If PrintPenSel IsNot Nothing Then PrintPenSel.Dispose()
        e.Cancel = True
    End Sub
#End Region

#Region "メニュークリック"
    Private Sub MenuItemプリンター設定_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemプリンター設定.Click
        Dim Form As New frmPrinterSetting
        Form.ShowDialog()
        ' The tooltip is refreshed only when the dialog returns OK, from mdlCommon.strPrinter.
        If Form.DialogResult = Windows.Forms.DialogResult.OK Then
            ToolStripButton印刷.ToolTipText = "印刷 (" & mdlCommon.strPrinter & ")"
        End If
        Form.Dispose()
    End Sub

    Private Sub MenuItem使用時間ファイル出力_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem使用時間ファイル出力.Click
        Dim CsvLine As String

        ' With no rows, a message is shown and no dialog opens.
        If ListView2.Items.Count = 0 Then
            MessageBox.Show("出力するデータがありません", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        With SaveFileDialog1
            .Title = "名前を付けて保存"
            .Filter = "CSVファイル (*.csv)|*.csv|すべてのファイル (*.*)|*.*"     'ファイルの型
            .FilterIndex = 1
            .DefaultExt = "csv"
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            ' The suggested name combines the machine name and today's date, and the dialog starts
            ' on the desktop.
            .FileName = "使用時間(" & Environment.MachineName & ")" & Today.ToString("yyyy.MM.dd") & ".csv"     '初期表示ファイル
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        End With

        ' The upper bound Count gives Count + 1 slots: index 0 holds the header and row n goes to
        ' index n + 1.
        Dim ArrWork(ListView2.Items.Count - 1 + 1) As String
        ArrWork(0) = "起動日時,終了日時,時間"
        For lngIndex As Integer = 0 To ListView2.Items.Count - 1
            ' Start and end are written to the minute. A non-date end leaves that field empty. The
            ' duration is copied as displayed.
            CsvLine = CDate(ListView2.Items(lngIndex).SubItems(1).Text).ToString("yyyy/MM/dd HH:mm") & ","
            If IsDate(ListView2.Items(lngIndex).SubItems(2).Text) Then
                CsvLine = CsvLine & CDate(ListView2.Items(lngIndex).SubItems(2).Text).ToString("yyyy/MM/dd HH:mm") & ","
            Else
                CsvLine = CsvLine & ","
            End If
            CsvLine = CsvLine & ListView2.Items(lngIndex).SubItems(3).Text
            ArrWork(lngIndex + 1) = CsvLine
        Next

        ' Encoding.Default writes with the system's ANSI code page.
        File.WriteAllLines(SaveFileDialog1.FileName, ArrWork, System.Text.Encoding.Default)
        MessageBox.Show("保存しました" & vbCrLf & vbCrLf & SaveFileDialog1.FileName, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub MenuItem終了_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem終了.Click
        Me.Close()
    End Sub

    Private Sub MenuItemイベントビューアーを開く_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemイベントビューアーを開く.Click
        Process.Start("eventvwr.msc")
    End Sub

    Private Sub MenuItemオプション_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemオプション.Click, ToolStripButtonオプション.Click
        Dim TotalTimeFormat As Integer
        TotalTimeFormat = mdlMain.intTimeFormat
        Dim Form As New frmSetting
        Form.ShowDialog()
        If Form.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The rows are rebuilt only when the time format setting changed and rows exist. The
            ' graph is redrawn after every OK.
            If TotalTimeFormat <> mdlMain.intTimeFormat And ListView2.Items.Count > 0 Then Fun_PCLogStEd()
            Fun_Graph()
        End If
        Form.Dispose()
    End Sub

    Private Sub MenuItemReadme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemReadme.Click, ToolStripButtonReadme.Click
        Fun_ShowFile(My.Application.Info.DirectoryPath & "\Readme.txt")
    End Sub

    Private Sub MenuItem注意事項_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem注意事項.Click
        Dim Form As New frmWarningMsg
        Form.ShowDialog()
        Form.Dispose()
    End Sub

    Private Sub MenuItemWebサイト_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemWebサイト.Click
        Process.Start(mdlCommon.strWebURL)
    End Sub

    Private Sub MenuItemダウンロードサイト_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemダウンロードサイト.Click
        Process.Start(mdlCommon.strPgmURL)
    End Sub

    Private Sub MenuItem更新プログラムの確認_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem更新プログラムの確認.Click
        Fun_UpdateCheck(Me)
    End Sub

    Private Sub MenuItemバージョン情報_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemバージョン情報.Click
        Dim Form As New frmVersion
        Form.ShowDialog()
        Form.Dispose()
    End Sub
#End Region

#Region "フォーム関連"
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A maximized window restores only its state, not its position or size.
        If Fun_IniGet("Form", "Max", "0", "") = "1" Then
            'Form.WindowStateプロパティは、Form.Showの後で設定する。
            Me.WindowState = FormWindowState.Maximized
        Else
            ' Saved positions are clamped to 0 so the window does not open off the top or left
            ' edge.
            Me.Left = Fun_IniGet("Form", "X", "0", "") : If Me.Left < 0 Then Me.Left = 0
            Me.Top = Fun_IniGet("Form", "Y", "0", "") : If Me.Top < 0 Then Me.Top = 0
            ' The current size is passed as the default, so a missing key keeps the designer size.
            Me.Width = Fun_IniGet("Form", "W", Me.Width.ToString, "")
            Me.Height = Fun_IniGet("Form", "H", Me.Height.ToString, "")
        End If

        ToolStripButton印刷.ToolTipText = "印刷 (" & mdlCommon.strPrinter & ")"

        '最近使ったファイル
        For lngI As Integer = 1 To 10
            ' All ten history items share one click handler.
            AddHandler MenuItem最近使ったファイル.DropDownItems(lngI - 1).Click, AddressOf MenuItemFileHistory_Click
        Next

        For lngI As Integer = 1 To 10
            ' History uses indexes 1 to 10 of ArrFileHistory.
            ArrFileHistory(lngI) = Fun_IniGet("FileHistory", CStr(lngI), "", "")
        Next
        Fun_FileHistoryMenu()

        'ListView1
        ListView1.Columns.Add("", 0, HorizontalAlignment.Left)
        ' Column 0 has width 0, which hides it. The visible data in ListView1 starts at column 1.
        ListView1.Columns.Add("日時", 140, HorizontalAlignment.Left)
        ListView1.Columns.Add("処理", 40, HorizontalAlignment.Left)
        ' Width -2 makes the last column fill the remaining width.
        ListView1.Columns.Add("備考", -2, HorizontalAlignment.Left)

        'ListView2
        ListView2.Columns.Add("", 0, HorizontalAlignment.Left)
        ' These column indexes match the SubItems indexes used throughout: 1 start, 2 end, 3
        ' duration. Column 4 has width 0, which hides it.
        ListView2.Columns.Add("起動日時", 130, HorizontalAlignment.Left)
        ListView2.Columns.Add("終了日時", 130, HorizontalAlignment.Left)
        ListView2.Columns.Add("時間", 80, HorizontalAlignment.Right)
        ListView2.Columns.Add("備考", 0, HorizontalAlignment.Left)

        TabControl1.SelectedTab = TabPageStEd
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If mdlMain.blnWarningMsgOff = False Then
            Dim Form As New frmWarningMsg
            Form.ShowDialog()
            Form.Dispose()
        End If

        ' Element 0 is the program path, so a second element is treated as a file to open.
        ' Fun_PCLogStEd and Fun_Graph run only if the previous step returned True.
        Dim cmd() As String = Environment.GetCommandLineArgs
        If cmd.Length > 1 Then
            If Fun_FileInput(cmd(1)) AndAlso Fun_PCLogStEd() Then
                Fun_Graph()
            End If
        Else
            If mdlMain.blnAutoLogGet Then
                ' Without a file argument, log collection runs through the menu item's click
                ' handler when the auto-fetch option is set.
                MenuItemイベントログ取得.PerformClick()
            End If
        End If
    End Sub

    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If ListView1.Columns.Count > 0 Then
            ' Width -2 re-fits the last column to the new window width.
            ListView1.Columns.Item(ListView1.Columns.Count - 1).Width = -2
        End If
    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Closing with Esc still goes through FormClosing, so unsaved edits are prompted
                ' for.
                Me.Close()
        End Select
    End Sub

    Private Sub frmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only when a file is open and has unsaved edits. Cancel keeps the
        ' window open.
        If strInputFile <> "" And blnUserEdit = True Then
            Select Case MessageBox.Show("変更内容を保存しますか？", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                    Exit Sub
                Case Windows.Forms.DialogResult.Yes
                    MenuItem保存.PerformClick()
                    ' If blnUserEdit is still True after the save handler runs, the close is
                    ' cancelled.
                    If blnUserEdit = True Then
                        e.Cancel = True
                        Exit Sub
                    End If
            End Select
        End If

        ' Geometry is saved only while not maximized, so a restored window returns to its last
        ' normal bounds.
        If Me.WindowState <> FormWindowState.Maximized Then
            Fun_IniSet("Form", "X", IIf(Me.Left < 0, 0, Me.Left), "")
            Fun_IniSet("Form", "Y", IIf(Me.Top < 0, 0, Me.Top), "")
            Fun_IniSet("Form", "W", Me.Width, "")
            Fun_IniSet("Form", "H", Me.Height, "")
        End If
        Fun_IniSet("Form", "Max", IIf(Me.WindowState = FormWindowState.Maximized, 1, 0), "")

        'ファイル履歴保存
        For lngI As Integer = 1 To 10
            ' Writes back slots 1 to 10, matching what Load read.
            Fun_IniSet("FileHistory", CStr(lngI), ArrFileHistory(lngI), "")
        Next
    End Sub
#End Region

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        ' Acts only on a single selected row. It moves cmbMonth to that row's start month.
        If ListView2.SelectedItems.Count = 1 Then
            ' blnGraphStop is True while the month change raises cmbMonth_SelectedIndexChanged.
            ' Fun_Graph is then called once more after the flag is cleared.
            blnGraphStop = True
            ' FindStringExact returns -1 when the month is not in the list, which clears the combo
            ' selection.
            cmbMonth.SelectedIndex = cmbMonth.FindStringExact(CDate(ListView2.SelectedItems(0).SubItems(1).Text).ToString("yyyy年MM月"))
            blnGraphStop = False
            Fun_Graph()
        End If
    End Sub

    Private Sub ListView2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragEnter, ListView2.DragEnter
        ' ドラッグ中のデータが利用可能な形式か確認する
        If e.Data.GetDataPresent(DataFormats.FileDrop) AndAlso CType(e.Data.GetData(DataFormats.FileDrop), String())(0).ToLower.EndsWith(".log") Then
            e.Effect = DragDropEffects.Copy
        Else
            ' それ以外なら受け付けない
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ListView2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop, ListView2.DragDrop
        ' Shared by both list views. Only the first dropped file is loaded, and the graph is
        ' redrawn if loading and rebuilding both succeed.
        Dim Filename As String = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        If Fun_FileInput(Filename) AndAlso Fun_PCLogStEd() Then
            Fun_Graph()
        End If
    End Sub

    Private Sub cmbMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedIndexChanged
        ' Every month change redraws the graph.
        Fun_Graph()
    End Sub
End Class

' Reads the local System event log into ListView1 as rows of starts, stops and unexpected
' shutdowns, then pairs those rows into usage sessions in ListView2. Fun_PCLogGet either rebuilds
' ListView1 or, when strInputFile is set, appends only entries later than its last row, and then
' rebuilds the month list in cmbMonth. Fun_DateCheck strips the shutdown time inside a message
' down to digits and separators. Fun_PCLogStEd reads only ListView1, so it must run after it has
' been filled. Both functions disable the form and show a progress bar while working, and restore
' both through ErrEX if a runtime error occurs.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '****************************************************************
    'イベントログ取得
    '修正：2022/07/17
    '****************************************************************
    Private Function Fun_PCLogGet() As Boolean
        Dim intWorkEventID As Integer
        Dim strWork As String
        Dim strWorkOld As String
        Dim intMax As Integer
        Dim objListViewItem As ListViewItem
        Dim intCnt1 As Integer
        Dim datDate As Date

        ' The log is closed on both the success path and the error path.
        Dim log As New EventLog("System", ".")
        ' From here on, any runtime error jumps to ErrEX, which logs the error, closes the log,
        ' restores the form and returns False.
        On Error GoTo ErrEX

        '確認
        If strInputFile <> "" Then
            ' Declining returns False before the cursor, the form state or the status bar are
            ' changed, so there is nothing to restore.
            If MessageBox.Show("現在のデータに追加でイベントログを取得します", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Return False
            End If
        End If
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        ToolStripStatusLabel1.Text = "取得中..."
        StatusStrip1.Refresh()

        If strInputFile = "" Then
            Me.Text = My.Application.Info.Title
        Else
            '追加
            If ListView1.Items(ListView1.Items.Count - 1).SubItems(2).Text = "起動" Then
                ' Dropping a trailing start row makes the time filter below compare against the
                ' row before it, so that start is read again from the log.
                ListView1.Items.RemoveAt(ListView1.Items.Count - 1)
            End If
        End If

        'プログレスバー準備
        intMax = log.Entries.Count
        ' Maximum is the number of log entries, and the loop advances the bar once per entry,
        ' including skipped ones, so it ends exactly at Maximum.
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = intMax         'プログレスバーを表示する
        ToolStripProgressBar1.Visible = True

        If strInputFile = "" Then
            ListView1.Items.Clear()
        End If

        ' A row is added only when the kind changes, and strWorkOld begins as a stop. Example: IDs
        ' 6006, 6005, 6005, 6006 give just a start row and a stop row.
        strWorkOld = "終了"
        For intCnt1 = 0 To intMax - 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1   'プログレスバーを1進める
            ' OrElse keeps the last-row lookup from running when the list is being rebuilt rather
            ' than appended to.
            If strInputFile = "" OrElse log.Entries(intCnt1).TimeGenerated > CDate(ListView1.Items(ListView1.Items.Count - 1).SubItems(1).Text) Then
                intWorkEventID = log.Entries.Item(intCnt1).EventID
                ' Only IDs 6005, 7001, 6006, 7002 and 6008 produce a row; 7001 and 7002 share
                ' labels with 6005 and 6006.
                Select Case intWorkEventID
                    Case 6007   'Eventlog stopping
                        Continue For
                    Case 6005, 7001   'Start
                        strWork = "起動"
                    Case 6006, 7002   'Stop
                        strWork = "終了"
                    Case 6008   'unexpected
                        strWork = "異常"
                    Case Else   '追加 20220628
                        Continue For
                End Select

                ' A 6008 entry is accepted at any entry type, while the other IDs count only as
                ' Information entries.
                If intWorkEventID = 6008 OrElse log.Entries.Item(intCnt1).EntryType = EventLogEntryType.Information Then
                    If strWorkOld <> strWork Then
                        strWorkOld = strWork
                        ' Column 0 is blank, 1 is the time, 2 is the kind and 3 is the message.
                        ' Only 6008 rows get a message, with CRLF turned into "|" to keep it on
                        ' one line.
                        objListViewItem = ListView1.Items.Add("")

                        objListViewItem.SubItems.Add(log.Entries(intCnt1).TimeGenerated.ToString("yyyy/MM/dd(ddd) HH:mm:ss"))
                        objListViewItem.SubItems.Add(strWork)
                        If intWorkEventID = 6008 Then
                            objListViewItem.SubItems.Add(log.Entries(intCnt1).Message.Replace(vbCrLf, "|"))
                        Else
                            objListViewItem.SubItems.Add("")
                        End If
                        ' Without this, the item's own style would override the per-column colours
                        ' set below.
                        objListViewItem.UseItemStyleForSubItems = False
                        ' With Sunday as the first day, Weekday returns 1 for Sunday and 7 for
                        ' Saturday. These match the FirstDayOfWeek values it is compared with.
                        If Weekday(log.Entries(intCnt1).TimeGenerated, FirstDayOfWeek.Sunday) = FirstDayOfWeek.Saturday Then
                            objListViewItem.SubItems(1).ForeColor = Color.Blue
                        ElseIf Weekday(log.Entries(intCnt1).TimeGenerated, FirstDayOfWeek.Sunday) = FirstDayOfWeek.Sunday Then
                            objListViewItem.SubItems(1).ForeColor = Color.Red
                        End If
                        If intWorkEventID = 6008 Then
                            Dim strBuff1 As String
                            Dim strBuff2 As String
                            strBuff1 = objListViewItem.SubItems(3).Text
                            ' Takes the text between the first "(" and the first ")". A message
                            ' without them, as in other languages, is kept as it is.
                            If InStr(strBuff1, "(") > 0 AndAlso InStr(strBuff1, ")") > InStr(strBuff1, "(") Then
                                strBuff2 = Mid(strBuff1, InStr(strBuff1, "(") + 1, InStr(strBuff1, ")") - InStr(strBuff1, "(") - 1)
                                strBuff2 = Trim(strBuff2)
                                ' The filtered time is put back between the kept parentheses.
                                ' Example: "( 2022/07/17 10:05:00 )" becomes "(2022/07/17
                                ' 10:05:00)".
                                strBuff2 = Fun_DateCheck(strBuff2)
                                objListViewItem.SubItems(3).Text = Strings.Left(strBuff1, InStr(strBuff1, "(")) & strBuff2 & Mid(strBuff1, InStr(strBuff1, ")"))
                            End If
                            ' The whole row is painted yellow so an unexpected shutdown stands
                            ' out.
                            For intCnt2 As Integer = 0 To ListView1.Columns.Count - 1
                                objListViewItem.SubItems(intCnt2).BackColor = Color.FromArgb(255, 255, 128)   '黄色
                            Next
                        End If
                    End If
                End If

            End If
        Next
        log.Close()

        ' A width of -2 sizes the column to its header, which for the last column stretches it
        ' over the remaining width.
        ListView1.Columns(ListView1.Columns.Count - 1).Width = -2
        ' If no row was added at all, this and the month loop fail and fall through to ErrEX.
        ListView1.Items(ListView1.Items.Count - 1).EnsureVisible()

        'コンボボックス作成
        cmbMonth.Items.Clear()
        ' intCnt1 is decremented before use, so offsets run 0, -1, -2 from the last row's month.
        ' Example: rows spanning 2022/05 to 2022/07 give 07, 06, 05, and the loop stops at 04. The
        ' fixed-width "yyyy/MM/01" strings compare in date order.
        intCnt1 = 1
        Do
            intCnt1 = intCnt1 - 1
            datDate = CDate(ListView1.Items(0).SubItems(1).Text)    '追加
            If datDate.ToString("yyyy/MM/01") > DateAdd(DateInterval.Month, intCnt1, CDate(CDate(ListView1.Items(ListView1.Items.Count - 1).SubItems(1).Text).ToString("yyyy/MM/01"))).ToString("yyyy/MM/01") Then
                Exit Do
            End If

            cmbMonth.Items.Add(DateAdd(DateInterval.Month, intCnt1, CDate(CDate(ListView1.Items(ListView1.Items.Count - 1).SubItems(1).Text).ToString("yyyy/MM/01"))).ToString("yyyy年MM月"))
        Loop
        ' blnGraphStop is True only while the newest month, at index 0, is being selected.
        blnGraphStop = True

        cmbMonth.SelectedIndex = 0  '最終年月
        blnGraphStop = False

        blnUserEdit = True

        ' An open file gets " *" in the title to show it now holds data not yet in the file.
        If strInputFile <> "" Then
            Me.Text = strInputFile & " *" & " - " & My.Application.Info.Title
        End If

        'プログレスバー消去
        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel1.Text = ""
        StatusStrip1.Refresh()

        '復旧
        Me.Enabled = True
        Me.Cursor = Cursors.Default

        Return True
' Rows added before the error stay in ListView1, and cmbMonth may be left empty.
ErrEX:
        Call Fun_ErrMsgLog("イベントログ取得エラー", "")
        log.Close()
        'プログレスバー消去
        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel1.Text = ""
        StatusStrip1.Refresh()

        '復旧
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        Return False
    End Function

    '****************************************************************
    '日付チェック
    '****************************************************************
    Public Function Fun_DateCheck(ByVal strDate As String) As String
        ' Keeps, in order, only digits, "/", ":" and spaces. Example: "a1/2b" gives "1/2", and an
        ' empty input returns "".
        Dim strBuff As String = ""

        For intCnt1 As Integer = 1 To Len(strDate)
            If InStr("0123456789/: ", Mid(strDate, intCnt1, 1)) > 0 Then
                strBuff = strBuff & Mid(strDate, intCnt1, 1)
            End If
        Next
        Return strBuff
    End Function

    '****************************************************************
    '起動/終了一覧
    '修正：2022/07/17
    '****************************************************************
    Private Function Fun_PCLogStEd() As Boolean

        Dim intCnt As Integer
        Dim strChk(1) As String
        Dim intStart As Integer
        Dim strBuff As String = ""

        Dim objListViewItem As ListViewItem
        Dim spanTime As TimeSpan
        Dim strWork As String

        Dim intMax As Integer
        Dim intCnt1 As Integer
        Dim intCnt2 As Integer

        ' Same recovery pattern as Fun_PCLogGet, but there is no log here to close.
        On Error GoTo ErrEX
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        ToolStripStatusLabel1.Text = "解析中..."
        StatusStrip1.Refresh()

        'プログレスバー準備
        intMax = ListView1.Items.Count
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = intMax         'プログレスバーを表示する
        ToolStripProgressBar1.Visible = True

        ' intStart is 0 while waiting for a start and 1 inside a session; strChk(0) and strChk(1)
        ' hold the start and end text.
        intStart = 0
        ListView2.Items.Clear()

        For intCnt1 = 0 To ListView1.Items.Count - 1
            ToolStripProgressBar1.Value = ToolStripProgressBar1.Value + 1   'プログレスバーを1進める
            Select Case ListView1.Items(intCnt1).SubItems(2).Text
                Case "起動"
                    ' Repeated starts keep the first one, and a stop or shutdown arriving with no
                    ' open start is ignored.
                    If intStart = 0 Then
                        ' With a one-character day name, the first 19 characters are
                        ' "yyyy/MM/dd(d) HH:mm", which drops the seconds and matches the format
                        ' used at the shutdown branch.
                        strChk(0) = Strings.Left(ListView1.Items(intCnt1).SubItems(1).Text, 19)
                        intStart = 1
                    End If
                Case "終了"
                    If intStart = 1 Then
                        strChk(1) = Strings.Left(ListView1.Items(intCnt1).SubItems(1).Text, 19)
                        intStart = 0
                    End If

                Case "異常"
                    If intStart = 1 Then
                        strBuff = ListView1.Items(intCnt1).SubItems(3).Text
                        ' With no "(", InStr returns 0, so Mid starts at character 1. Math.Max
                        ' keeps the length from going negative when ")" is missing.
                        strWork = Mid(strBuff, InStr(strBuff, "(") + 1, Math.Max(0, InStr(strBuff, ")") - InStr(strBuff, "(") - 1))
                        strWork = Trim(strWork)
                        ' An unexpected shutdown ends the session at the time given in its
                        ' message. If that time can't be read, or the message has no "(...)", the
                        ' end becomes " ", so the row is still added but with no duration.
                        If IsDate(strWork) Then
                            strChk(1) = CDate(strWork).ToString("yyyy/MM/dd(ddd) HH:mm")
                        Else
                            strChk(1) = " "
                        End If
                        intStart = 0
                    End If
            End Select

            ' Unset entries compare equal to "" in VB, so a row is emitted only once both a start
            ' and an end are held.
            If strChk(0) <> "" And strChk(1) <> "" Then  '終了あり
                objListViewItem = ListView2.Items.Add("")
                objListViewItem.SubItems.Add(strChk(0))
                objListViewItem.SubItems.Add(strChk(1))
                If IsDate(strChk(0)) And IsDate(strChk(1)) Then
                    ' Both times are cut to whole minutes, so seconds never change the duration.
                    ' With intTimeFormat 0, 26 h 5 min shows as "26:05"; otherwise it shows as "1日
                    ' 2:05".
                    spanTime = CDate(CDate(strChk(1)).ToString("yyyy/MM/dd HH:mm")) - CDate(CDate(strChk(0)).ToString("yyyy/MM/dd HH:mm"))
                    If intTimeFormat = 0 Then
                        objListViewItem.SubItems.Add(Fix(spanTime.TotalHours) & ":" & spanTime.Minutes.ToString("00"))
                    Else
                        objListViewItem.SubItems.Add(CStr(IIf(spanTime.Days = 0, "", spanTime.Days & "日 ")) & spanTime.Hours & ":" & spanTime.Minutes.ToString("00"))
                    End If
                Else
                    objListViewItem.SubItems.Add("")
                End If
                ' strBuff is non-empty only when the session ended in an unexpected shutdown, and
                ' it is cleared with the pair below.
                objListViewItem.SubItems.Add(strBuff)
                objListViewItem.UseItemStyleForSubItems = False
                If IsDate(strChk(0)) Then
                    If Weekday(strChk(0), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Saturday Then
                        objListViewItem.SubItems(1).ForeColor = Color.Blue
                    ElseIf Weekday(strChk(0), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Sunday Then
                        objListViewItem.SubItems(1).ForeColor = Color.Red
                    End If
                End If
                If IsDate(strChk(1)) Then
                    If Weekday(strChk(1), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Saturday Then
                        objListViewItem.SubItems(2).ForeColor = Color.Blue
                    ElseIf Weekday(strChk(1), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Sunday Then
                        objListViewItem.SubItems(2).ForeColor = Color.Red
                    End If
                End If
                If strBuff <> "" Then   '異常あり
                    For intCnt2 = 0 To ListView2.Columns.Count - 1
                        objListViewItem.SubItems(intCnt2).BackColor = Color.FromArgb(255, 255, 128)   '黄色
                    Next
                End If
                strChk(0) = "" : strChk(1) = "" : strBuff = ""

            End If

        Next

        ' A session still open at the end gets a row with empty end, duration and message columns.
        If strChk(0) <> "" Then
            objListViewItem = ListView2.Items.Add("")
            objListViewItem.SubItems.Add(strChk(0))
            objListViewItem.SubItems.Add("")
            objListViewItem.SubItems.Add("")
            objListViewItem.SubItems.Add("")
            objListViewItem.UseItemStyleForSubItems = False
            If IsDate(strChk(0)) Then
                If Weekday(strChk(0), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Saturday Then
                    objListViewItem.SubItems(1).ForeColor = Color.Blue
                ElseIf Weekday(strChk(0), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Sunday Then
                    objListViewItem.SubItems(1).ForeColor = Color.Red
                End If
            End If
        End If

        TabControl1.SelectedTab = TabPageStEd  '使用時間

        If ListView2.Items.Count > 0 Then
            ListView2.Items(ListView2.Items.Count - 1).EnsureVisible()  '最終行へスクロール
        End If
        'ステータスバー修正
        intCnt2 = 0
        ' Counts ListView1 rows with message text. Only 6008 rows are ever given one, so this is
        ' the shutdown count shown in the status bar.
        For intCnt1 = 0 To ListView1.Items.Count - 1
            If ListView1.Items(intCnt1).SubItems(3).Text <> "" Then
                intCnt2 = intCnt2 + 1
            End If
        Next
        'プログレスバー消去
        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel1.Text = "イベントログ: " & ListView1.Items.Count & " (異常: " & intCnt2 & ")    使用時間: " & ListView2.Items.Count
        StatusStrip1.Refresh()

        '復旧
        Me.Enabled = True
        Me.Cursor = Cursors.Default

        Return True

ErrEX:
        Call Fun_ErrMsgLog("使用時間一覧エラー", "")
        'プログレスバー消去
        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel1.Text = ""
        StatusStrip1.Refresh()

        '復旧
        Me.Enabled = True
        Me.Cursor = Cursors.Default

        Return False
    End Function

End Class

' Shows a work-time log loaded from a comma-separated .log file as a list, and draws a month view
' of it as one horizontal bar per day on a 24-hour scale. Fun_FileInput reads the file into
' ListView1 and fills cmbMonth with every month the rows cover, and Fun_FileOutput writes
' ListView1 back out in the same three-field line format. Fun_Graph reads start/end pairs from
' ListView2 and paints them into pBox1, filling the per-day text boxes and the month total. The
' history functions keep a ten-slot, most-recent-first list of file paths in ArrFileHistory,
' indices 1 to 10, and mirror it into the recent-files menu. blnGraphStop and blnUserEdit are
' shared flags that gate redrawing and unsaved-change prompts across these calls.
Imports System.IO
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws into a fresh bitmap that replaces pBox1's image only at the end, so a failure leaves
    ''' the old picture in place. Returns True when skipped or finished and False after an error.
    ''' </summary>
    Private Function Fun_Graph() As Boolean
        Dim clsBitMap As Bitmap
        Dim clsGraphics As Graphics
        Dim strText As String
        Dim fontText As Font
        Dim penCalLine As Pen
        Dim clrPenLine As Pen
        Dim clrPenLineSel As Pen
        Dim dtPreDay As Date
        Dim dtThisDay As Date
        Dim dtWork As Date
        Dim spanTotal As TimeSpan
        Dim intCnt As Integer
        Dim strBiko As String
        Dim strSt As String
        Dim strEd As String
        Dim spanTimeSt As TimeSpan
        Dim spanTimeEd As TimeSpan
        Dim spanTime As TimeSpan

        On Error GoTo ErrTrap
        If blnGraphStop Then Return True
        If cmbMonth.Text = "" Then Return True

        clsBitMap = New Bitmap(pBox1.Width, pBox1.Height)
        clsGraphics = Graphics.FromImage(clsBitMap)

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        ToolStripStatusLabel3.Text = "グラフ作成中..."
        StatusStrip1.Refresh()
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = 31
        ToolStripProgressBar1.Visible = True

        fontText = New Font("MS UI Gothic", 9, FontStyle.Regular)
        penCalLine = New Pen(Color.Silver, 1)
        ' The time axis is 400 px wide from x=5, so each 100 px is 6 hours. These five lines mark
        ' 0, 6, 12, 18 and 24 h.
        clsGraphics.DrawLine(penCalLine, 5, 15, 5, 702)
        clsGraphics.DrawLine(penCalLine, 105, 15, 105, 702)
        clsGraphics.DrawLine(penCalLine, 205, 15, 205, 702)
        clsGraphics.DrawLine(penCalLine, 305, 15, 305, 702)
        clsGraphics.DrawLine(penCalLine, 405, 15, 405, 702)
        penCalLine.Dispose()
        strText = "0"
        ' Each label is shifted left by half its measured width so it is centred over its grid
        ' line.
        clsGraphics.DrawString(strText, fontText, Brushes.Black, 5 - (clsGraphics.MeasureString(strText, fontText).Width / 2), 0)
        strText = "6"
        clsGraphics.DrawString(strText, fontText, Brushes.Black, 105 - (clsGraphics.MeasureString(strText, fontText).Width / 2), 0)
        strText = "12"
        clsGraphics.DrawString(strText, fontText, Brushes.Black, 205 - (clsGraphics.MeasureString(strText, fontText).Width / 2), 0)
        strText = "18"
        clsGraphics.DrawString(strText, fontText, Brushes.Black, 305 - (clsGraphics.MeasureString(strText, fontText).Width / 2), 0)
        strText = "24"
        clsGraphics.DrawString(strText, fontText, Brushes.Black, 405 - (clsGraphics.MeasureString(strText, fontText).Width / 2), 0)
        fontText.Dispose()

        clrPenLine = New Pen(clrGraphColorNor, 10)
        clrPenLineSel = New Pen(clrGraphColorSel, 10)

        ' dtPreDay is the latest date in ListView2: the last row's end if it parses, otherwise its
        ' start. Days after it are left without bars or notes. An empty ListView2 makes this line
        ' raise an error, which ends in ErrTrap.
        If IsDate(ListView2.Items(ListView2.Items.Count - 1).SubItems(2).Text) Then
            dtPreDay = CDate(ListView2.Items(ListView2.Items.Count - 1).SubItems(2).Text)
        Else
            dtPreDay = CDate(ListView2.Items(ListView2.Items.Count - 1).SubItems(1).Text)
        End If
        ' cmbMonth entries have the form "yyyy年MM月", so appending "01日" gives the first of the
        ' month.
        dtThisDay = CDate(cmbMonth.Text & "01日")
        ' Always 31 rows. In shorter months the trailing rows fall into the next month, fail the
        ' Month check below and stay blank because they were cleared first.
        For intCnt = 0 To 30
            ToolStripProgressBar1.Value += 1
            dtWork = DateAdd(DateInterval.Day, intCnt, dtThisDay)
            Me.Controls.Item("PanelGraph").Controls.Item("txtDay" & CStr(intCnt)).Text = ""
            strBiko = ""
            Me.Controls.Item("PanelGraph").Controls.Item("txtBiko" & CStr(intCnt)).Text = ""
            spanTotal = New TimeSpan
            Me.Controls.Item("PanelGraph").Controls.Item("txtTime" & CStr(intCnt)).Text = ""
            If dtWork.Month = dtThisDay.Month Then
                Me.Controls.Item("PanelGraph").Controls.Item("txtDay" & CStr(intCnt)).Text = dtWork.ToString("M/d (ddd)")
                If Weekday(dtWork) = vbSaturday Then
                    Me.Controls.Item("PanelGraph").Controls.Item("txtDay" & CStr(intCnt)).ForeColor = Color.Blue
                    Me.Controls.Item("PanelGraph").Controls.Item("txtBiko" & CStr(intCnt)).ForeColor = Color.Blue
                    Me.Controls.Item("PanelGraph").Controls.Item("txtTime" & CStr(intCnt)).ForeColor = Color.Blue
                ElseIf Weekday(dtWork) = vbSunday Then
                    Me.Controls.Item("PanelGraph").Controls.Item("txtDay" & CStr(intCnt)).ForeColor = Color.Red
                    Me.Controls.Item("PanelGraph").Controls.Item("txtBiko" & CStr(intCnt)).ForeColor = Color.Red
                    Me.Controls.Item("PanelGraph").Controls.Item("txtTime" & CStr(intCnt)).ForeColor = Color.Red
                Else
                    Me.Controls.Item("PanelGraph").Controls.Item("txtDay" & CStr(intCnt)).ForeColor = Color.Black
                    Me.Controls.Item("PanelGraph").Controls.Item("txtBiko" & CStr(intCnt)).ForeColor = Color.Black
                    Me.Controls.Item("PanelGraph").Controls.Item("txtTime" & CStr(intCnt)).ForeColor = Color.Black
                End If
                ' Dates are compared as zero-padded "yyyy/MM/dd" strings, where text order matches
                ' date order.
                If dtPreDay.ToString("yyyy/MM/dd") >= dtWork.ToString("yyyy/MM/dd") Then
                    For intCnt2 As Integer = 0 To ListView2.Items.Count - 1
                        ' Rows are scanned in list order and the scan stops at the first row
                        ' starting after this day. Rows are therefore expected in ascending start
                        ' order.
                        If CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("yyyy/MM/dd") > dtWork.ToString("yyyy/MM/dd") Then Exit For
                        ' A row whose end is not a date is an open session. It adds only "start～"
                        ' to the notes, plus "?:??" if the end text is non-empty. No bar is drawn
                        ' and no time is counted.
                        If Not IsDate(ListView2.Items(intCnt2).SubItems(2).Text) Then
                            If CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("yyyy/MM/dd") = dtWork.ToString("yyyy/MM/dd") Then
                                strSt = CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("HH:mm:ss")
                                strBiko &= CDate(strSt).ToString("H:mm") & "～" & CStr(IIf(ListView2.Items(intCnt2).SubItems(2).Text = "", "", "?:??")) & ", "
                            End If
                        Else
                            If CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("yyyy/MM/dd") = dtWork.ToString("yyyy/MM/dd") Or CDate(ListView2.Items(intCnt2).SubItems(2).Text).ToString("yyyy/MM/dd") = dtWork.ToString("yyyy/MM/dd") Then
                                ' The session is clipped to this day. If it started on an earlier
                                ' day, it runs from 00:00. If it ends on a later day, strEd is
                                ' "1", which TimeSpan.Parse reads as one whole day, putting the
                                ' bar's end at x=405.
                                If CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("yyyy/MM/dd") < dtWork.ToString("yyyy/MM/dd") Then
                                    strSt = "00:00:00"
                                    strEd = CDate(ListView2.Items(intCnt2).SubItems(2).Text).ToString("HH:mm:ss")
                                ElseIf dtWork.ToString("yyyy/MM/dd") < CDate(ListView2.Items(intCnt2).SubItems(2).Text).ToString("yyyy/MM/dd") Then
                                    strSt = CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("HH:mm:ss")
                                    strEd = "1"
                                Else
                                    strSt = CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("HH:mm:ss")
                                    strEd = CDate(ListView2.Items(intCnt2).SubItems(2).Text).ToString("HH:mm:ss")
                                End If
                                spanTimeSt = TimeSpan.Parse(strSt)
                                spanTimeEd = TimeSpan.Parse(strEd)
                                ' The bar uses the highlight colour only when highlighting is on,
                                ' exactly one ListView2 row is selected and that row's start text
                                ' equals this row's.
                                If blnGraphSelColor AndAlso ListView2.SelectedItems.Count = 1 AndAlso ListView2.Items(intCnt2).SubItems(1).Text = ListView2.SelectedItems(0).SubItems(1).Text Then
                                    penCalLine = clrPenLineSel
                                Else
                                    penCalLine = clrPenLine
                                End If
                                ' x = 5 + 400 × fraction of the day. For example, 9:00 gives 0.375
                                ' and so x=155, and 18:00 gives 0.75 and so x=305. Each day's bar
                                ' sits on its own line at y = row×22 + 29.
                                clsGraphics.DrawLine(penCalLine, 5 + CSng(400 * spanTimeSt.TotalDays), intCnt * 22 + 29, 5 + CSng(400 * spanTimeEd.TotalDays), intCnt * 22 + 29)
                                ' A session carried in from an earlier day is written as "～end",
                                ' with no start time.
                                strBiko &= CStr(IIf(CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("yyyy/MM/dd") < dtWork.ToString("yyyy/MM/dd"), "", CDate(strSt).ToString("H:mm"))) & "～"
                                If strEd <> "1" Then strBiko &= CDate(strEd).ToString("H:mm")
                                strBiko &= ", "
                                ' Seconds are dropped before subtracting, so 9:00:40 to 9:30:10
                                ' counts as 30 minutes. A session running past midnight counts up
                                ' to the next midnight.
                                If strEd = "1" Then spanTotal += CDate(DateAdd(DateInterval.Day, 1, dtWork).ToString("yyyy/MM/dd 00:00:00")) - CDate(dtWork.ToString("yyyy/MM/dd") & " " & CDate(strSt).ToString("HH:mm:00")) Else spanTotal += CDate(dtWork.ToString("yyyy/MM/dd") & " " & CDate(strEd).ToString("HH:mm:00")) - CDate(dtWork.ToString("yyyy/MM/dd") & " " & CDate(strSt).ToString("HH:mm:00"))
                            End If
                        End If
                    Next intCnt2
                    ' With no entry touching this day, the second pass looks for a session that
                    ' started before it and ends after it. Such a day counts as a full 24 hours.
                    ' The pass stops at the first row starting on or after the day.
                    If strBiko = "" Then
                        For intCnt2 As Integer = 0 To ListView2.Items.Count - 1
                            If IsDate(ListView2.Items(intCnt2).SubItems(2).Text) Then
                                If CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("yyyy/MM/dd") < dtWork.ToString("yyyy/MM/dd") And CDate(ListView2.Items(intCnt2).SubItems(2).Text).ToString("yyyy/MM/dd") > dtWork.ToString("yyyy/MM/dd") Then
                                    strSt = "00:00:00"
                                    strEd = "1"
                                    spanTimeSt = TimeSpan.Parse(strSt)
                                    spanTimeEd = TimeSpan.Parse(strEd)
                                    If blnGraphSelColor AndAlso ListView2.SelectedItems.Count = 1 AndAlso ListView2.Items(intCnt2).SubItems(1).Text = ListView2.SelectedItems(0).SubItems(1).Text Then
                                        penCalLine = clrPenLineSel
                                    Else
                                        penCalLine = clrPenLine
                                    End If
                                    clsGraphics.DrawLine(penCalLine, 5 + CSng(400 * spanTimeSt.TotalDays), intCnt * 22 + 29, 5 + CSng(400 * spanTimeEd.TotalDays), intCnt * 22 + 29)
                                    strBiko = "0:00～24:00, "
                                    spanTotal = TimeSpan.Parse("1")
                                    Exit For
                                ElseIf CDate(ListView2.Items(intCnt2).SubItems(1).Text).ToString("yyyy/MM/dd") >= dtWork.ToString("yyyy/MM/dd") Then
                                    Exit For
                                End If
                            End If
                        Next intCnt2
                    End If
                    ' The day's total is blank when there are no notes, and "24:00" for a whole
                    ' day. It is also blank when the total is zero, unless the notes end in a
                    ' session that closes at 0:00. Otherwise it is written as h:mm, for example
                    ' 8:30.
                    Me.Controls.Item("PanelGraph").Controls.Item("txtTime" & CStr(intCnt)).Text = CStr(IIf(strBiko = "", "", IIf(spanTotal.Days = 1, "24:00", IIf(spanTotal.TotalHours = 0 AndAlso strBiko.EndsWith("～0:00, ") = False, "", spanTotal.ToString("h\:mm")))))
                    ' spanTime accumulates across every day shown, for the status line.
                    spanTime += spanTotal
                    ' Strips the trailing ", " separator left by the last entry.
                    If strBiko.EndsWith(", ") Then strBiko = Strings.Left(strBiko, Len(strBiko) - 2)
                    Me.Controls.Item("PanelGraph").Controls.Item("txtBiko" & CStr(intCnt)).Text = strBiko
                End If
            End If
        Next intCnt
        clsGraphics.Dispose()
        clrPenLine.Dispose()
        clrPenLineSel.Dispose()

        If pBox1.Image IsNot Nothing Then pBox1.Image.Dispose()
        pBox1.Image = clsBitMap

        ToolStripProgressBar1.Visible = False
        ' Whole hours can exceed 24. For example, 30 h 15 min shows as "30:15 (1日 6:15)". The day
        ' breakdown appears only once the total reaches a day.
        ToolStripStatusLabel3.Text = "合計:  " & CStr(Fix(spanTime.TotalHours)) & ":" & spanTime.Minutes.ToString("00") & CStr(IIf(spanTime.Days = 0, "", " (" & CStr(spanTime.Days) & "日 " & CStr(spanTime.Hours) & ":" & spanTime.Minutes.ToString("00") & ")"))
        StatusStrip1.Refresh()
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        Return True

' Any runtime error in the drawing jumps here. The UI is re-enabled and the status cleared, and
' pBox1 keeps its previous image.
ErrTrap:
        Call Fun_ErrMsgLog("グラフ作成エラー", "")
        If clsGraphics IsNot Nothing Then clsGraphics.Dispose()
        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel3.Text = ""
        StatusStrip1.Refresh()
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        Return False
    End Function

    ''' <summary>
    ''' Loads a .log file into ListView1 and rebuilds the month list. Returns False on a wrong
    ''' extension, a cancelled save prompt, a bad format or an error.
    ''' </summary>
    Private Function Fun_FileInput(ByVal strFile As String) As Boolean
        Dim ArrData() As String
        Dim ArrLine() As String
        Dim LItem As ListViewItem
        Dim LItems As New List(Of ListViewItem)
        Dim Ans As DialogResult
        Dim intCnt As Integer
        Dim intCnt2 As Integer

        On Error GoTo ErrTrap
        If strFile.ToLower.EndsWith(".log") = False Then
            MessageBox.Show("ファイルの種類が違います", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If strInputFile <> "" And blnUserEdit = True Then
            Ans = MessageBox.Show("変更内容を保存しますか？", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
            If Ans = DialogResult.Cancel Then Return False
            ' Yes triggers the save menu item. If blnUserEdit is still set afterwards, the save
            ' did not complete and the load is abandoned.
            If Ans = DialogResult.Yes Then
                MenuItem保存.PerformClick()
                If blnUserEdit = True Then Return False
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        ToolStripStatusLabel1.Text = "取得中..."
        StatusStrip1.Refresh()

        ' Lines are read with the system default ANSI encoding, matching what Fun_FileOutput
        ' writes.
        ArrData = File.ReadAllLines(strFile, Encoding.Default)
        ArrLine = Split(ArrData(0), ",")
        ' Only the first line's shape is checked: it must split into exactly three comma fields.
        ' An empty file fails earlier, at ArrData(0), and ends in ErrTrap.
        If UBound(ArrLine) <> 2 Then
            MessageBox.Show("形式が違います", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo Skip
        End If

        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Maximum = UBound(ArrData) + 1
        ToolStripProgressBar1.Visible = True

        ' The rows are read aside first, so a bad line leaves the open list as it was.
        For intCnt = 0 To UBound(ArrData)
            ToolStripProgressBar1.Value += 1
            ' Reading stops at the first empty line, so a trailing blank line and anything after
            ' it is ignored.
            If ArrData(intCnt) = "" Then Exit For

            ArrLine = Split(ArrData(intCnt), ",")
            ' Column 0 is left blank. The start timestamp goes in column 1, reformatted with the
            ' weekday, and the two remaining fields go in columns 2 and 3 as read.
            LItem = New ListViewItem("")
            LItems.Add(LItem)
            LItem.SubItems.Add(CDate(ArrLine(0)).ToString("yyyy/MM/dd(ddd) HH:mm:ss"))
            LItem.SubItems.Add(ArrLine(1))
            LItem.SubItems.Add(ArrLine(2))
            ' Turning this off lets each sub-item keep its own colours, which the weekend and
            ' highlight colouring below rely on.
            LItem.UseItemStyleForSubItems = False
            If Weekday(CDate(ArrLine(0))) = vbSaturday Then
                LItem.SubItems(1).ForeColor = Color.Blue
            ElseIf Weekday(CDate(ArrLine(0))) = vbSunday Then
                LItem.SubItems(1).ForeColor = Color.Red
            End If
            ' Rows with a non-empty third field are shaded yellow across every column.
            If ArrLine(2) <> "" Then
                For intCnt2 = 0 To ListView1.Columns.Count - 1
                    LItem.SubItems.Item(intCnt2).BackColor = Color.FromArgb(255, 255, 128)
                Next intCnt2
            End If
        Next intCnt
        ListView1.Items.Clear()
        ListView1.Items.AddRange(LItems.ToArray())
        ' A width of -2 auto-sizes the last column to the remaining space.
        ListView1.Columns.Item(ListView1.Columns.Count - 1).Width = -2
        If ListView1.Items.Count > 0 Then
            ListView1.Items(ListView1.Items.Count - 1).EnsureVisible()
        End If

        cmbMonth.Items.Clear()
        intCnt = 1
        ' Walks back month by month from the last row's month and stops once past the first row's
        ' month. For rows spanning three months, three entries are added, newest first, so index 0
        ' is the latest month.
        Do
            intCnt -= 1
            If CDate(ListView1.Items(0).SubItems(1).Text).ToString("yyyy/MM/01") > DateAdd(DateInterval.Month, intCnt, CDate(CDate(ListView1.Items(ListView1.Items.Count - 1).SubItems(1).Text).ToString("yyyy/MM/01"))).ToString("yyyy/MM/01") Then Exit Do
            cmbMonth.Items.Add(DateAdd(DateInterval.Month, intCnt, CDate(CDate(ListView1.Items(ListView1.Items.Count - 1).SubItems(1).Text).ToString("yyyy/MM/01"))).ToString("yyyy年MM月"))
        Loop
        ' Fun_Graph returns at once while blnGraphStop is True, so changing the selection here
        ' draws nothing. Callers draw the graph afterwards.
        blnGraphStop = True
        cmbMonth.SelectedIndex = 0
        blnGraphStop = False

        strInputFile = strFile
        Me.Text = strInputFile & " - " & My.Application.Info.Title
        blnUserEdit = False

        Call Fun_FileHistoryAdd(strFile)

        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel1.Text = ""
        StatusStrip1.Refresh()
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        Return True

ErrTrap:
        Call Fun_ErrMsgLog("ファイル入力エラー", "")
Skip:
        ToolStripProgressBar1.Visible = False
        ToolStripStatusLabel1.Text = ""
        StatusStrip1.Refresh()
        Me.Enabled = True
        Me.Cursor = Cursors.Default
        Return False

    End Function

    ''' <summary>
    ''' Writes each ListView1 row as "yyyy/MM/dd HH:mm:ss,col2,col3", which is the line shape
    ''' Fun_FileInput reads. It has no error trap, so an exception propagates to the caller. An
    ''' empty list gives an empty file.
    ''' </summary>
    Private Function Fun_FileOutput(ByVal strFile As String) As Boolean
        Dim ArrData(ListView1.Items.Count - 1) As String
        Dim intCnt As Integer

        For intCnt = 0 To ListView1.Items.Count - 1
            ArrData(intCnt) = CDate(ListView1.Items(intCnt).SubItems(1).Text).ToString("yyyy/MM/dd HH:mm:ss") & "," & ListView1.Items(intCnt).SubItems(2).Text & "," & ListView1.Items(intCnt).SubItems(3).Text
        Next intCnt

        File.WriteAllLines(strFile, ArrData, Encoding.Default)

        Me.Text = strFile & " - " & My.Application.Info.Title
        strInputFile = strFile
        blnUserEdit = False

        Call Fun_FileHistoryAdd(strFile)

        Return True
    End Function

    ''' <summary>
    ''' Menu slot n−1 shows ArrFileHistory(n). All ten slots are hidden first, then refilled up to
    ''' the first empty entry.
    ''' </summary>
    Private Function Fun_FileHistoryMenu() As Boolean
        Dim intCnt As Integer

        For intCnt = 1 To 10
            MenuItem最近使ったファイル.DropDownItems(intCnt - 1).Visible = False
        Next intCnt

        MenuItem最近使ったファイル.DropDownItems(0).Enabled = True
        If ArrFileHistory(1) = "" Then
            MenuItem最近使ったファイル.DropDownItems(0).Text = "(なし)"
            MenuItem最近使ったファイル.DropDownItems(0).Visible = True
            MenuItem最近使ったファイル.DropDownItems(0).Enabled = False
        Else
            For intCnt = 1 To 10
                If ArrFileHistory(intCnt) = "" Then Exit For
                ' The "&n" prefix makes the digit the item's keyboard mnemonic.
                MenuItem最近使ったファイル.DropDownItems(intCnt - 1).Text = "&" & CStr(intCnt) & ": " & ArrFileHistory(intCnt)
                MenuItem最近使ったファイル.DropDownItems(intCnt - 1).Visible = True
            Next intCnt
        End If
        Return True
    End Function

    ''' <summary>
    ''' Moves strAddData to slot 1 and shifts the slots above its old position down by one. For
    ''' example, a path at slot 4 causes slots 1–3 to move to 2–4. A path not yet listed shifts
    ''' slots 1–9 down, and the old slot 10 is lost.
    ''' </summary>
    Private Function Fun_FileHistoryAdd(ByVal strAddData As String) As Boolean
        Dim intAdd As Integer
        Dim intCnt As Integer

        For intAdd = 1 To 10
            If ArrFileHistory(intAdd) = strAddData Or intAdd = 10 Then
                ' A path already at slot 1 needs no change, and the menu is not rebuilt.
                If intAdd = 1 Then Exit For
                For intCnt = intAdd To 2 Step -1
                    ArrFileHistory(intCnt) = ArrFileHistory(intCnt - 1)
                Next intCnt
                ArrFileHistory(1) = strAddData
                Call Fun_FileHistoryMenu()
                Exit For
            End If
        Next intAdd
        Return True
    End Function

    Private Sub MenuItemFileHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strFile As String

        ' The history index comes from the menu item's name suffix. For example,
        ' "MenuItemFileHistory3" reads ArrFileHistory(3).
        strFile = ArrFileHistory(CInt(Replace(CType(sender, ToolStripItem).Name, "MenuItemFileHistory", "")))

        If File.Exists(strFile) = False Then
            MessageBox.Show("ファイルが見つかりません" & vbNewLine & vbNewLine & strFile, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Load, then Fun_PCLogStEd, then graph. Each step runs only if the previous one returned
        ' True.
        If Fun_FileInput(strFile) = False Then Exit Sub
        If Fun_PCLogStEd() = False Then Exit Sub
        Call Fun_Graph()
    End Sub

    Private Sub MenuItemFileHistoryクリア_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemFileHistoryクリア.Click
        Dim intCnt As Integer

        ' Clearing happens only after the user confirms. All ten slots are blanked, and the menu
        ' falls back to the "(なし)" placeholder.
        If MessageBox.Show("最近使ったファイルの履歴をクリアします", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        For intCnt = 1 To 10
            ArrFileHistory(intCnt) = ""
        Next intCnt
        Call Fun_FileHistoryMenu()
    End Sub

End Class

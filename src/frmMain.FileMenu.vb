' Handles the File menu and toolbar commands: new, open, save, save as, fetch event log, print and
' print preview. Opening a file and fetching the event log share one pipeline: load the data
' (Fun_FileInput or Fun_PCLogGet), then Fun_PCLogStEd, then Fun_Graph, and each stage runs only if
' the one before returned True. Saving writes through Fun_FileOutput, either to strInputFile or to
' a path chosen in Save As. The handlers share strInputFile and blnUserEdit; an empty ListView1
' blocks saving and an empty cmbMonth blocks printing.
Imports System.Drawing.Printing

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub MenuItem新規作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem新規作成.Click, ToolStripButton新規作成.Click
        Dim Ans As System.Windows.Forms.DialogResult
        ' The save prompt appears only when a file path is held and the user has edited the data;
        ' otherwise the reset below runs without asking.
        If (strInputFile <> "") And (blnUserEdit = True) Then
            Ans = MessageBox.Show("変更内容を保存しますか？", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
            If Ans = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            ElseIf Ans = Windows.Forms.DialogResult.Yes Then
                MenuItem保存.PerformClick()
                ' If blnUserEdit is still True after the save click, the reset is abandoned so the
                ' edited data stays on screen.
                If blnUserEdit = True Then
                    Exit Sub
                End If
            End If
        End If

        Me.Text = My.Application.Info.Title '① タイトルバーの文字列名の設定
        strInputFile = ""   'ログファイル
        blnUserEdit = False 'ユーザ編集

        'リストビュー、コンボボックスのクリア
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        cmbMonth.Items.Clear()

        '二次元グラフのクリア
        pBox1.Image = Nothing
        ' Clears 31 sets of day, remark and time text boxes, found by name inside PanelGraph with
        ' suffixes 0 to 30. Each name must exist, or the lookup returns Nothing and setting Text
        ' throws.
        For i As Integer = 0 To 30
            Me.Controls("PanelGraph").Controls("txtDay" & CType(i, String)).Text = ""
            Me.Controls("PanelGraph").Controls("txtBiko" & CType(i, String)).Text = ""
            Me.Controls("PanelGraph").Controls("txtTime" & CType(i, String)).Text = ""
        Next

        'ステータスバーのクリア
        ToolStripStatusLabel1.Text = ""      'ステータスラベル表示             ②
        ' Refresh repaints the status bar at once rather than waiting for the next paint cycle.
        StatusStrip1.Refresh()
        ToolStripStatusLabel3.Text = ""      'ステータスラベル表示             ④
        StatusStrip1.Refresh()
    End Sub

    Private Sub MenuItem開く_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem開く.Click, ToolStripButton開く.Click
        With OpenFileDialog1
            .Title = "開く"
            .Filter = "ログファイル (*.log)|*.log|すべてのファイル (*.*)|*.*"
            .FilterIndex = 1
            .InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
            .FileName = ""

            ' Any dialog result other than Cancel goes on to load the selected file.
            If .ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then   'ファイル選択ダイアログボックス表示
                If Fun_FileInput(.FileName) = True Then                         '選択したファイル判断
                    If Fun_PCLogStEd() = True Then                              'PCログの起終判定
                        If Fun_Graph() = True Then                              '二次元グラフ表示
                            '何もしない
                        End If
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub MenuItem保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem保存.Click, ToolStripButton保存.Click
        ' The list must have rows before anything is written; Save As repeats this check because
        ' it can also be called directly.
        If ListView1.Items.Count = 0 Then
            MessageBox.Show("保存するデータがありません", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' With no current file path, saving goes through the Save As dialog instead of
        ' overwriting.
        If strInputFile = "" Then
            MenuItem名前を付けて保存.PerformClick()            '名前を付けて保存
        Else
            Fun_FileOutput(strInputFile)                        'ファイル出力
        End If
    End Sub

    Private Sub MenuItem名前を付けて保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem名前を付けて保存.Click

        If ListView1.Items.Count = 0 Then
            MessageBox.Show("保存するデータがありません", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        With SaveFileDialog1
            .Title = "名前を付けて保存"
            .Filter = "ログファイル (*.log)|*.log|すべてのファイル (*.*)|*.*"
            .FilterIndex = 1
            .DefaultExt = "log"
            .InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
            ' The suggested name combines the machine name in parentheses with today's date in
            ' yyyy.MM.dd form.
            .FileName = "イベントログ(" & System.Environment.MachineName & ")" & Today.ToString("yyyy.MM.dd") & ".log"

            If .ShowDialog() <> System.Windows.Forms.DialogResult.Cancel Then
                Fun_FileOutput(.FileName)                           'ファイル出力
            End If
        End With
    End Sub


    ''' <summary>
    ''' Reads the event log from this PC instead of a file, then runs the same start/end detection
    ''' and graph steps as opening a file.
    ''' </summary>
    Private Sub MenuItemイベントログ取得_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemイベントログ取得.Click, ToolStripButtonイベントログ取得.Click
        If Fun_PCLogGet() = True Then
            If Fun_PCLogStEd() = True Then              'PCログの起終判定
                If Fun_Graph() = True Then              '二次元グラフ表示
                    '何もしない
                End If
            End If
        End If
    End Sub

    Private Sub MenuItem印刷_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem印刷.Click, ToolStripButton印刷.Click
        ' Printing requires a selected month. The setup call passes True as its fifth argument,
        ' and its last argument is True only when the sender is the menu item, not the toolbar
        ' button.
        If cmbMonth.Text = "" Then
            MessageBox.Show("印刷するデータがありません", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        'プリンタ初期設定
        Fun_PrinterSet(PrintDocument1, PrintPreviewDialog1, PaperKind.A4, "V", True, IIf(TypeOf sender Is ToolStripButton, False, True))
    End Sub

    Private Sub MenuItem印刷プレビュー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem印刷プレビュー.Click, ToolStripButton印刷プレビュー.Click
        ' Preview uses the same month check but passes False for both final flags, whatever the
        ' sender.
        If cmbMonth.Text = "" Then
            MessageBox.Show("印刷するデータがありません", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        'プリンタ初期設定
        Fun_PrinterSet(PrintDocument1, PrintPreviewDialog1, PaperKind.A4, "V", False, False)
    End Sub
End Class

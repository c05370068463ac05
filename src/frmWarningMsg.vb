Option Explicit On
Option Strict On

''' <summary>
''' Notice dialog shown at startup. The checkbox value is written to the ini only in btnOK_Click, so
''' closing with Esc or the title bar leaves the setting unchanged.
''' </summary>
Public Class frmWarningMsg
    ''' <summary>
    '''  フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmWarningMsg_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Starts from the value Main read from the ini, so the box shows the current saved choice.
        ckWarningMsgOff.Checked = blnWarningMsgOff

    End Sub
    ''' <summary>
    ''' フォーム表示イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmWarningMsg_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' OKボタンにフォーカスを設定する
        btnOK.Focus()

    End Sub
    ''' <summary>
    '''  フォームキーダウンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmWarningMsg_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' KeyPreview is set on the form, so Esc reaches this handler even while a child control
        ' has focus.
        Select Case e.KeyCode
            Case Keys.Escape    ' Esc押下
                Close()
        End Select

    End Sub
    ''' <summary>
    '''  Readmeリンククリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub llblReadme_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles llblReadme.LinkClicked

        ' Readmeファイルを開く
        Call Fun_ShowFile(My.Application.Info.DirectoryPath & "\Readme.txt")

    End Sub
    ''' <summary>
    '''  閉じる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' 起動時に警告画面を表示するか
        blnWarningMsgOff = ckWarningMsgOff.Checked
        ' 設定ファイルに書き込み
        Fun_IniSet("Setting", "WarningMsgOff", CStr(IIf(blnWarningMsgOff = True, "1", "0")), "")

        ' 終了
        Close()

    End Sub
End Class

' Lets the user choose an installed printer and one of its paper sources, then stores both in
' strPrinter, strPrinterTray and the INI file. On load, selecting the stored printer raises the
' selection handler, which refills the tray list and preselects the stored tray. Cancel and Escape
' close without saving.
Imports System.Drawing.Printing

Public Class frmPrinterSetting

    Private Sub frmPrinterSetting_Load(sender As Object, e As EventArgs) Handles Me.Load

        cmbPrinter.Items.Clear()

        For Each objPrinter As Object In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            cmbPrinter.Items.Add(objPrinter)
        Next

        ' FindStringExact returns -1 when the stored name is absent, leaving no printer selected.
        cmbPrinter.SelectedIndex = cmbPrinter.FindStringExact(strPrinter)

    End Sub

    Private Sub frmPrinterSetting_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                btnCancel.PerformClick()
        End Select

        If e.KeyCode = Keys.Enter Then
            Sub_SelectNextControl(Me, e)
        End If

    End Sub

    Private Sub cmbPrinter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPrinter.SelectedIndexChanged

        ' This document only queries the chosen printer's paper sources.
        Dim oDoc As PrintDocument = New PrintDocument()

        'プリンターを選択
        oDoc.PrinterSettings.PrinterName = cmbPrinter.Text

        'プリンターの給紙方法一覧を取得
        cmbPrinterTray.Items.Clear()
        Dim ps As PaperSource
        For Each ps In oDoc.PrinterSettings.PaperSources
            cmbPrinterTray.Items.Add(ps.SourceName)
        Next ps

        ' A tray name stored for another printer matches nothing, so no tray is selected.
        cmbPrinterTray.SelectedIndex = cmbPrinterTray.FindStringExact(strPrinterTray)

    End Sub

    Private Sub btnPrinterProperty_Click(sender As Object, e As EventArgs) Handles btnPrinterProperty.Click
        ' The shell printer command needs a printer name, so an empty selection is ignored.
        If (cmbPrinter.Text = "") Then Exit Sub

        SHInvokePrinterCommand(Me.Handle.ToInt32, PRINTACTION_DOCUMENTDEFAULTS, cmbPrinter.Text, "", 1)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        strPrinter = cmbPrinter.Text
        strPrinterTray = cmbPrinterTray.Text

        Fun_IniSet("Setting", "Printer", strPrinter, "")
        Fun_IniSet("Setting", "PrinterTray", strPrinterTray, "")

        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
